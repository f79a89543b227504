''' <summary>
''' Groups a table's name with its index and its field collection.
''' </summary>
Public Class clsTablePropertys
    Public Property Tablename As String
    Public Property IndexItem As clsIndex
    Public Property collFields As clsFields
End Class
