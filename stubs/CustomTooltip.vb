' STAND-IN for the CustomTooltip library (CustomTooltip.BalloonToolTip), which can't be had here:
' a component over a WinForms ToolTip that shows balloon texts. Only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.CustomTooltip
    Public Class BalloonToolTip
        Inherits System.ComponentModel.Component

        Public Enum BalloonIcons
            Info
        End Enum

        Private ReadOnly _tip As New ToolTip() With {.IsBalloon = True, .ShowAlways = True}
        Private _icon As BalloonIcons

        Public Property BackColor As Color
            Get
                Return _tip.BackColor
            End Get
            Set(value As Color)
                _tip.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _tip.ForeColor
            End Get
            Set(value As Color)
                _tip.ForeColor = value
            End Set
        End Property

        Public Property Icon As BalloonIcons
            Get
                Return _icon
            End Get
            Set(value As BalloonIcons)
                _icon = value
                Select Case value
                    Case BalloonIcons.Info
                        _tip.ToolTipIcon = ToolTipIcon.Info
                End Select
            End Set
        End Property

        Public Property Title As String
            Get
                Return _tip.ToolTipTitle
            End Get
            Set(value As String)
                _tip.ToolTipTitle = If(value, "")
            End Set
        End Property

        ' Shows text as the control's balloon; Nothing or "" shows none.
        Public Sub SetBalloonText(ByVal ctl As Control, ByVal text As String)
            _tip.SetToolTip(ctl, If(String.IsNullOrEmpty(text), Nothing, text))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
