''' <summary>
''' Describes one index by its name and fields, and its primary, unique and null flags.
''' </summary>
Public Class clsIndexPropertys
    Public Property IndexName As String
    Public Property IgnoreNulls As Boolean
    Public Property Fields As Object
    Public Property Primary As Boolean
    Public Property Unique As Boolean
End Class
