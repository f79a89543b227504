''' <summary>
''' Describes a relation from Table to ForeignTable, with its Attributes and its clsRelationFields.
''' </summary>
Public Class clsRelationPropertys
    Public Property Attributes As Integer
    Public Property ForeignTable As String
    Public Property Name As String
    Public Property Table As String
    Public Property RelationFieldObject As clsRelationFields
End Class
