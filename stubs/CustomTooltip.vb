' STAND-IN for the outside library CustomTooltip, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.CustomTooltip
    Public Class BalloonToolTip
        Inherits System.ComponentModel.Component
        Public Enum BalloonIcons
            Info
        End Enum
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Icon As BalloonIcons
        Public Property Title As String
        Public Sub SetBalloonText(ByVal ctl As Control, ByVal text As String)
        End Sub
    End Class
End Namespace
