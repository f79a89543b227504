' STAND-IN for the MyXPButton control library (MyXPButton.MyXPButton, enums in MyXPButton.emunType), which
' can't be had here: a Button that paints itself in the shape and style set. Only the members the program calls.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.MyXPButton
    Public Class MyXPButton
        Inherits System.Windows.Forms.Button

        Private _shape As emunType.BtnShape = emunType.BtnShape.Rectangle
        Private _style As emunType.XPStyle = emunType.XPStyle.Default
        Private _over As Boolean
        Private _down As Boolean

        ' Moves the image from the place that ImageAlign gives it.
        Public Property AdjustImageLocation As Point

        Public Property BtnShape As emunType.BtnShape
            Get
                Return _shape
            End Get
            Set(value As emunType.BtnShape)
                _shape = value
                UpdateRegion()
                Invalidate()
            End Set
        End Property

        Public Property BtnStyle As emunType.XPStyle
            Get
                Return _style
            End Get
            Set(value As emunType.XPStyle)
                _style = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ' The outline: Rectangle is square, Normal has rounded corners, Arrow points to the right. The
        ' region takes the whole size, the painted line one pixel less.
        Private Function Outline(Optional inset As Integer = 1) As GraphicsPath
            Dim p As New GraphicsPath()
            Dim w As Integer = Width - inset, h As Integer = Height - inset
            Select Case _shape
                Case emunType.BtnShape.Arrow
                    Dim tip As Integer = Math.Min(h \ 2, w \ 3)
                    p.AddPolygon(New Point() {New Point(0, 0), New Point(w - tip, 0), New Point(w, h \ 2), New Point(w - tip, h), New Point(0, h)})
                Case emunType.BtnShape.Normal
                    Dim d As Integer = Math.Max(Math.Min(8, Math.Min(w, h)), 1)
                    p.AddArc(0, 0, d, d, 180, 90)
                    p.AddArc(w - d, 0, d, d, 270, 90)
                    p.AddArc(w - d, h - d, d, d, 0, 90)
                    p.AddArc(0, h - d, d, d, 90, 90)
                    p.CloseFigure()
                Case Else
                    p.AddRectangle(New Rectangle(0, 0, w, h))
            End Select
            Return p
        End Function

        Private Sub UpdateRegion()
            If Width < 2 OrElse Height < 2 Then Return
            If _shape = emunType.BtnShape.Rectangle Then
                Region = Nothing
            Else
                Using p As GraphicsPath = Outline(0)
                    Region = New Region(p)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            UpdateRegion()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _over = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _over = False : _down = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then _down = True : Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _down = False : Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        ' Top and bottom colours of the face for the style and state.
        Private Sub FaceColors(ByRef top As Color, ByRef bottom As Color, ByRef border As Color)
            Select Case _style
                Case emunType.XPStyle.Blue
                    top = Color.FromArgb(225, 236, 252) : bottom = Color.FromArgb(160, 190, 232) : border = Color.FromArgb(60, 100, 170)
                Case emunType.XPStyle.XP
                    top = Color.White : bottom = Color.FromArgb(236, 233, 216) : border = Color.FromArgb(0, 60, 116)
                Case emunType.XPStyle.Vista, emunType.XPStyle.VistaStyle
                    top = Color.FromArgb(242, 242, 242) : bottom = Color.FromArgb(207, 207, 207) : border = Color.FromArgb(112, 112, 112)
                Case emunType.XPStyle.Standard
                    top = Color.White : bottom = SystemColors.Control : border = SystemColors.ControlDark
                Case emunType.XPStyle.Simple
                    top = BackColor : bottom = BackColor : border = SystemColors.ControlDark
                Case emunType.XPStyle.ColorTransparent
                    top = Color.Transparent : bottom = Color.Transparent : border = SystemColors.ControlDark
                Case Else
                    top = SystemColors.ControlLightLight : bottom = BackColor : border = SystemColors.ControlDarkDark
            End Select
            If Not Enabled Then
                border = SystemColors.ControlDark
            ElseIf _down Then
                Dim t As Color = top : top = ControlPaint.Dark(bottom, 0.05F) : bottom = t
                If _style = emunType.XPStyle.ColorTransparent Then top = Color.FromArgb(60, SystemColors.Highlight) : bottom = top
            ElseIf _over Then
                border = SystemColors.Highlight
                If _style = emunType.XPStyle.ColorTransparent Then top = Color.FromArgb(30, SystemColors.Highlight) : bottom = top
            End If
        End Sub

        Private Shared Function AlignIn(r As Rectangle, s As Size, a As ContentAlignment) As Point
            Dim x As Integer = r.Left, y As Integer = r.Top
            Select Case a
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = r.Left + (r.Width - s.Width) \ 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = r.Right - s.Width
            End Select
            Select Case a
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = r.Top + (r.Height - s.Height) \ 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = r.Bottom - s.Height
            End Select
            Return New Point(x, y)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            If Width < 2 OrElse Height < 2 Then Return
            g.Clear(If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control))
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim top, bottom, border As Color
            FaceColors(top, bottom, border)
            Using p As GraphicsPath = Outline()
                Using b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), top, bottom, LinearGradientMode.Vertical)
                    g.FillPath(b, p)
                End Using
                If _style = emunType.XPStyle.Vista OrElse _style = emunType.XPStyle.VistaStyle Then
                    ' Gloss on the upper half
                    Using b As New SolidBrush(Color.FromArgb(90, Color.White))
                        g.FillRectangle(b, 1, 1, Width - 2, Height \ 2)
                    End Using
                End If
                Using pen As New Pen(border)
                    g.DrawPath(pen, p)
                End Using
            End Using

            Dim inner As New Rectangle(Padding.Left + 3, Padding.Top + 3, Width - Padding.Horizontal - 6, Height - Padding.Vertical - 6)
            If _shape = emunType.BtnShape.Arrow Then inner.Width -= Math.Min(Height \ 2, Width \ 3) \ 2
            If Image IsNot Nothing Then
                Dim pt As Point = AlignIn(inner, Image.Size, ImageAlign)
                pt.Offset(AdjustImageLocation)
                If Enabled Then
                    g.DrawImage(Image, New Rectangle(pt, Image.Size))
                Else
                    ControlPaint.DrawImageDisabled(g, Image, pt.X, pt.Y, Color.Transparent)
                End If
            End If
            Dim flags As TextFormatFlags = TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis
            Select Case TextAlign
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    flags = flags Or TextFormatFlags.Left
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    flags = flags Or TextFormatFlags.Right
                Case Else
                    flags = flags Or TextFormatFlags.HorizontalCenter
            End Select
            Select Case TextAlign
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    flags = flags Or TextFormatFlags.Top
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    flags = flags Or TextFormatFlags.Bottom
                Case Else
                    flags = flags Or TextFormatFlags.VerticalCenter
            End Select
            TextRenderer.DrawText(g, Text, Font, inner, If(Enabled, ForeColor, SystemColors.GrayText), flags)
            If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(inner, 1, 1))
        End Sub
    End Class

    ' The button's enums (the name is the library's own).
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
