Public Class clsRelationFields
    Public ClassFields As New Dictionary(Of String, clsRelationFieldProperty)

    Private Sub Class_Initialize()
        ClassFields = New Dictionary(Of String, clsRelationFieldProperty)
    End Sub

    Private Sub Class_Terminate()
        ClassFields = Nothing
    End Sub

    Public Function AddItem(ByVal objFields As clsRelationFieldProperty)
        ' Keyed by FieldName: a duplicate name throws, and a Nothing name throws before anything
        ' is stored.
        ClassFields.Add(objFields.FieldName, objFields)
    End Function

    Public Function DeleteItem(ByVal id As String)
        ' The key is the name the item was added under; an absent key leaves the collection
        ' unchanged.
        ClassFields.Remove(id)
    End Function

    ''' <summary>
    ''' Return amount of items in the class
    ''' e.g. to loop iteration
    ''' </summary>
    Public Function iCount() As Integer
        iCount = ClassFields.Count()
    End Function

End Class
