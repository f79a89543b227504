' STAND-IN for the RichTextBoxEx control library (RichTextBoxEx.RichTextBoxEx), which can't be had here:
' a RichTextBox whose RTBText is its RTF and Text its plain text. Only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.RichTextBoxEx
    Public Class RichTextBoxEx
        Inherits System.Windows.Forms.RichTextBox

        ' The content as RTF; "" or Nothing empties the box.
        Public Property RTBText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    Clear()
                Else
                    Rtf = value
                End If
            End Set
        End Property

        ' Kept as a setting; there is no spell checker here.
        Public Property SpellCheck As Boolean
    End Class
End Namespace
