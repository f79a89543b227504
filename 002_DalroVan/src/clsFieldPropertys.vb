''' <summary>
''' Holds the settings of one field as plain properties: its name, type number, size, default,
''' validation rule and text, position and related field name. Nothing here is checked or computed.
''' </summary>
Public Class clsFieldPropertys
    Public Property FieldName As String
    Public Property FieldFormat As Object
    Public Property Steuerelement As Object
    Public Property Description As String
    Public Property FieldTyp As Integer
    Public Property Size As Integer
    Public Property FixedVariable As Integer
    Public Property AllowZeroLength As Boolean
    Public Property Required As Boolean
    Public Property DefaultValue As Object
    Public Property ValidationText As String
    Public Property ValidationRule As String
    Public Property OrdinalPosition As Integer
    Public Property UnicodeCompression As Object
    Public Property RelField As String
End Class
