''' <summary>
''' Pairs a field with its matching field on the foreign side.
''' </summary>
Public Class clsRelationFieldProperty
    Public Property FieldName As String
    Public Property ForeignFieldName As String
End Class
