''' <summary>
''' Stores clsFieldPropertys objects in a dictionary keyed by a Long index. AddItem throws on an
''' index already present, and DeleteItem ignores an absent one.
''' </summary>
Public Class clsFields
    Public ClassFields As New Dictionary(Of Long, clsFieldPropertys)

    Private Sub Class_Initialize()
        ClassFields = New Dictionary(Of Long, clsFieldPropertys)
    End Sub

    Private Sub Class_Terminate()
        ClassFields = Nothing
    End Sub

    Public Function AddItem(index As Long, objFields As clsFieldPropertys) As Object

        ClassFields.Add(index, objFields)

    End Function

    ''' <summary>
    ''' The Integer id widens to the Long key type.
    ''' </summary>
    Public Function DeleteItem(ByVal id As Integer) As Object

        ClassFields.Remove(id)

    End Function

    Public Function iCount() As Integer

        iCount = ClassFields.Count()

    End Function

End Class
