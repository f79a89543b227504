' STAND-IN for the outside library EnhancedPanel, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.EnhancedPanel
    Public Class EnhancedPanel
        Public Enum BorderStyles
            Gradient
            Raised
            Round
            RoundRectangle
            RoundedBoth
            Solid
            Raised3D
        End Enum
        Public Enum CaptionPositions
            Top
            Left
        End Enum
        Public Class PSLPanel
            Inherits System.Windows.Forms.Panel
            Public Property BorderColor As Color
            Public Shadows Property BorderStyle As BorderStyles
            Public Property CaptionBeginColor As Color
            Public Property CaptionEndColor As Color
            Public Property CaptionGradientDirection As System.Drawing.Drawing2D.LinearGradientMode
            Public Property CaptionHeight As Integer
            Public Property CaptionPosition As CaptionPositions
            Public Property CaptionText As String
            Public Property CaptionVisible As Boolean
            Public Property GradientDirection As System.Drawing.Drawing2D.LinearGradientMode
            Public Property GradientEnd As Color
            Public Property GradientStart As Color
            Public Property PanelIcon As Image
            Public Property PanelIconVisible As Boolean
            Public Property TextAntialias As Boolean
            Public Sub Refreshpanel()
            End Sub
        End Class
    End Class
End Namespace
