' STAND-IN for the outside library RichTextBoxEx, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.RichTextBoxEx
    Public Class RichTextBoxEx
        Inherits System.Windows.Forms.UserControl
        Public Property RTBText As String
        Public Property SpellCheck As Boolean
    End Class
End Namespace
