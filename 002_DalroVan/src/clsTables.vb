''' <summary>
''' Keeps table property objects in a dictionary keyed by a caller-supplied numeric ID, with add,
''' remove and count operations.
''' </summary>
Public Class clsTables
    Public ClassTables As New Dictionary(Of Long, clsTablePropertys)

    Private Sub Class_Initialize()
        ClassTables = New Dictionary(Of Long, clsTablePropertys)
    End Sub

    Private Sub Class_Terminate()
        ClassTables = Nothing
    End Sub

    Public Function AddItem(ByVal ID As Long, ByVal objFields As clsTablePropertys)
        ' Dictionary.Add throws on a duplicate ID, so each ID can be added only once.
        ClassTables.Add(ID, objFields)
    End Function

    Public Function DeleteItem(ByVal id As Integer)
        ClassTables.Remove(id)
    End Function

    ''' <summary>
    ''' Return amount of items in the class
    ''' e.g. to loop iteration
    ''' </summary>
    Public Function iCount() As Integer
        iCount = ClassTables.Count()
    End Function

End Class
