' STAND-IN for the outside library MyXPButton, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.MyXPButton
    Public Class MyXPButton
        Inherits System.Windows.Forms.Button
        Public Property AdjustImageLocation As Point
        Public Property BtnShape As emunType.BtnShape
        Public Property BtnStyle As emunType.XPStyle
    End Class
    Public Class emunType
        Public Enum BtnShape
            Rectangle
            Normal
            Arrow
        End Enum
        Public Enum XPStyle
            [Default]
            Normal
            Blue
            ColorTransparent
            Simple
            Standard
            Vista
            VistaStyle
            XP
        End Enum
    End Class
End Namespace
