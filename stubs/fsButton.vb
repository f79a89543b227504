' STAND-IN for the outside library fsButton, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.fsButton
    Public Class fsButton
        Inherits System.Windows.Forms.Button
        Public Enum Themes
            Corporate
        End Enum
        Public Property ButtonTheme As Themes
    End Class
End Namespace
