Public Class clsRelations
    Public ClassRelations As New Dictionary(Of String, clsRelationPropertys)

    Private Sub Class_Initialize()
        ClassRelations = New Dictionary(Of String, clsRelationPropertys)
    End Sub

    Private Sub Class_Terminate()
        ClassRelations = Nothing
    End Sub

    Public Function AddItem(ByVal objFields As clsRelationPropertys)
        ' Keyed by Name: a duplicate name throws, and a Nothing name throws before anything is
        ' stored.
        ClassRelations.Add(objFields.Name, objFields)
    End Function

    Public Function DeleteItem(ByVal id As String)
        ' The key is the name the item was added under; an absent key leaves the collection
        ' unchanged.
        ClassRelations.Remove(id)
    End Function

    ''' <summary>
    ''' Return amount of items in the class
    ''' e.g. to loop iteration
    ''' </summary>
    Public Function iCount() As Integer
        iCount = ClassRelations.Count()
    End Function

End Class
