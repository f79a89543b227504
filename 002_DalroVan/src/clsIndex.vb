''' <summary>
''' Stores clsIndexPropertys objects in a dictionary keyed by a Long ID. AddItem throws on a
''' duplicate ID, and DeleteItem does nothing for a missing ID.
''' </summary>
Public Class clsIndex
    Public ClassIndex As New Dictionary(Of Long, clsIndexPropertys)

    Private Sub Class_Initialize()
        ClassIndex = New Dictionary(Of Long, clsIndexPropertys)
    End Sub

    Private Sub Class_Terminate()
        ClassIndex = Nothing
    End Sub

    Public Function AddItem(ID As Long, objFields As clsIndexPropertys) As Object

        ClassIndex.Add(ID, objFields)

    End Function

    Public Function DeleteItem(ByVal id As Long) As Object

        ClassIndex.Remove(id)

    End Function

    ''' <summary>
    ''' Returns the number of stored entries as a Long.
    ''' </summary>
    Public Function iCount() As Long

        iCount = ClassIndex.Count()

    End Function
End Class
