Namespace clsSettings
    Public Class Settings
        ''' <summary>
        ''' SprachID 2 makes GetItem return English labels, and any other value gives German.
        ''' </summary>
        Public Property SprachID As Integer
        Public Property Sprache As String
        Public Property WährungID As Integer
        Public Property Währung As String
    End Class
End Namespace
