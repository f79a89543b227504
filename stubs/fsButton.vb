' STAND-IN for the fsButton button control library (fsButton.fsButton), which can't be had here:
' a Button whose ButtonTheme sets its look. Only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.fsButton
    Public Class fsButton
        Inherits System.Windows.Forms.Button

        Public Enum Themes
            Corporate
        End Enum

        Private _theme As Themes

        Public Sub New()
            ButtonTheme = Themes.Corporate
        End Sub

        ' The theme gives the button its flat look and colours.
        Public Property ButtonTheme As Themes
            Get
                Return _theme
            End Get
            Set(value As Themes)
                _theme = value
                Select Case value
                    Case Themes.Corporate
                        FlatStyle = FlatStyle.Flat
                        BackColor = Color.FromArgb(235, 240, 247)
                        ForeColor = Color.FromArgb(30, 57, 91)
                        FlatAppearance.BorderColor = Color.FromArgb(122, 150, 187)
                        FlatAppearance.MouseOverBackColor = Color.FromArgb(210, 224, 242)
                        FlatAppearance.MouseDownBackColor = Color.FromArgb(178, 199, 229)
                End Select
            End Set
        End Property
    End Class
End Namespace
