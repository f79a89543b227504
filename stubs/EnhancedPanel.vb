' STAND-IN for the EnhancedPanel control library (EnhancedPanel.EnhancedPanel.PSLPanel), which can't be had
' here: a Panel that paints a gradient background, a caption band and a border as set. Its child controls sit
' in the area beside the caption (their Location counts from there). Only the members the program calls.
Imports System.Drawing
Imports System.Drawing.Drawing2D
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

            Private _captionText As String = ""
            Private _captionHeight As Integer = 22
            Private _captionPosition As CaptionPositions = CaptionPositions.Top
            Private _captionVisible As Boolean = True
            ' Holds the child controls, beside the caption and inside the border.
            Private ReadOnly _body As New Panel() With {.BackColor = Color.Transparent}

            Public Property CaptionHeight As Integer
                Get
                    Return _captionHeight
                End Get
                Set(value As Integer)
                    _captionHeight = value
                    PerformLayout()
                    Invalidate()
                End Set
            End Property

            Public Property CaptionPosition As CaptionPositions
                Get
                    Return _captionPosition
                End Get
                Set(value As CaptionPositions)
                    _captionPosition = value
                    PerformLayout()
                    Invalidate()
                End Set
            End Property

            Public Property CaptionVisible As Boolean
                Get
                    Return _captionVisible
                End Get
                Set(value As Boolean)
                    _captionVisible = value
                    PerformLayout()
                    Invalidate()
                End Set
            End Property

            Public Property BorderColor As Color = SystemColors.ControlDark
            Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Solid
            Public Property CaptionBeginColor As Color = SystemColors.GradientActiveCaption
            Public Property CaptionEndColor As Color = SystemColors.Window
            Public Property CaptionGradientDirection As LinearGradientMode = LinearGradientMode.Vertical
            Public Property GradientDirection As LinearGradientMode = LinearGradientMode.Vertical
            Public Property GradientEnd As Color
            Public Property GradientStart As Color
            Public Property PanelIcon As Image
            Public Property PanelIconVisible As Boolean
            Public Property TextAntialias As Boolean = True

            Public Property CaptionText As String
                Get
                    Return _captionText
                End Get
                Set(value As String)
                    _captionText = If(value, "")
                    Invalidate()
                End Set
            End Property

            Public Sub New()
                SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
                Controls.Add(_body)
            End Sub

            ' Controls.Add puts a child into the area beside the caption.
            Protected Overrides Function CreateControlsInstance() As ControlCollection
                Return New PanelControls(Me)
            End Function

            Private Class PanelControls
                Inherits ControlCollection
                Private ReadOnly _panel As PSLPanel

                Public Sub New(owner As PSLPanel)
                    MyBase.New(owner)
                    _panel = owner
                End Sub

                Public Overrides Sub Add(value As Control)
                    If value Is _panel._body Then MyBase.Add(value) Else _panel._body.Controls.Add(value)
                End Sub
            End Class

            Protected Overrides Sub OnLayout(e As LayoutEventArgs)
                MyBase.OnLayout(e)
                If _body Is Nothing Then Return ' still in the base constructor
                Dim b As Integer = If(BorderStyle = BorderStyles.Solid, 1, 2)
                Dim cap As Integer = If(CaptionVisible, Math.Max(CaptionHeight, b), b)
                If CaptionPosition = CaptionPositions.Left Then
                    _body.Bounds = New Rectangle(cap, b, Math.Max(Width - cap - b, 0), Math.Max(Height - 2 * b, 0))
                Else
                    _body.Bounds = New Rectangle(b, cap, Math.Max(Width - 2 * b, 0), Math.Max(Height - cap - b, 0))
                End If
            End Sub

            ' Repaints the panel with its current settings.
            Public Sub Refreshpanel()
                PerformLayout()
                Invalidate(True)
                Update()
            End Sub

            ' Corner radius of the round border styles (0: square corners).
            Private Function Radius() As Integer
                Select Case BorderStyle
                    Case BorderStyles.Round, BorderStyles.RoundedBoth
                        Return 10
                    Case BorderStyles.RoundRectangle
                        Return 5
                    Case Else
                        Return 0
                End Select
            End Function

            Private Shared Function RoundRect(r As Rectangle, radius As Integer) As GraphicsPath
                Dim p As New GraphicsPath()
                If radius <= 0 Then
                    p.AddRectangle(r)
                    Return p
                End If
                Dim d As Integer = radius * 2
                p.AddArc(r.Left, r.Top, d, d, 180, 90)
                p.AddArc(r.Right - d, r.Top, d, d, 270, 90)
                p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                p.AddArc(r.Left, r.Bottom - d, d, d, 90, 90)
                p.CloseFigure()
                Return p
            End Function

            ' Outside the rounded corners the parent shows through.
            Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
                MyBase.OnPaintBackground(e)
                If Radius() > 0 AndAlso Parent IsNot Nothing AndAlso Width > 1 AndAlso Height > 1 Then
                    Using path As GraphicsPath = RoundRect(New Rectangle(0, 0, Width - 1, Height - 1), Radius()),
                          outside As New Region(ClientRectangle), b As New SolidBrush(Parent.BackColor)
                        outside.Exclude(path)
                        e.Graphics.FillRegion(b, outside)
                    End Using
                End If
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                Dim g As Graphics = e.Graphics
                Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
                If r.Width < 2 OrElse r.Height < 2 Then Return
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = If(TextAntialias, Drawing.Text.TextRenderingHint.AntiAlias, Drawing.Text.TextRenderingHint.SystemDefault)
                Dim rad As Integer = Radius()

                Using body As GraphicsPath = RoundRect(r, rad)
                    ' Background
                    If GradientStart <> Color.Empty AndAlso GradientEnd <> Color.Empty Then
                        Using b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), GradientStart, GradientEnd, GradientDirection)
                            g.FillPath(b, body)
                        End Using
                    End If

                    ' Caption band, on top or on the left
                    If CaptionVisible AndAlso CaptionHeight > 0 Then
                        Dim cap As Rectangle
                        If CaptionPosition = CaptionPositions.Left Then
                            cap = New Rectangle(0, 0, Math.Min(CaptionHeight, Width), Height)
                        Else
                            cap = New Rectangle(0, 0, Width, Math.Min(CaptionHeight, Height))
                        End If
                        Dim oldClip As Region = g.Clip
                        g.SetClip(body, CombineMode.Intersect)
                        Using b As New LinearGradientBrush(cap, CaptionBeginColor, CaptionEndColor, CaptionGradientDirection)
                            g.FillRectangle(b, cap)
                        End Using
                        g.Clip = oldClip
                        Dim textRect As Rectangle = cap
                        If PanelIconVisible AndAlso PanelIcon IsNot Nothing Then
                            Dim s As Integer = Math.Max(CaptionHeight - 4, 1)
                            g.DrawImage(PanelIcon, New Rectangle(cap.Left + 2, cap.Top + 2, s, s))
                            If CaptionPosition = CaptionPositions.Left Then
                                textRect = New Rectangle(cap.Left, cap.Top + s + 4, cap.Width, cap.Height - s - 4)
                            Else
                                textRect = New Rectangle(cap.Left + s + 4, cap.Top, cap.Width - s - 4, cap.Height)
                            End If
                        End If
                        Using f As New Font(Font, FontStyle.Bold), tb As New SolidBrush(ForeColor)
                            If CaptionPosition = CaptionPositions.Left Then
                                ' Vertical text, read from bottom to top
                                Dim st As GraphicsState = g.Save()
                                g.TranslateTransform(textRect.Left, textRect.Bottom)
                                g.RotateTransform(-90)
                                Using sf As New StringFormat() With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                                    g.DrawString(CaptionText, f, tb, New RectangleF(6, 0, textRect.Height - 6, textRect.Width), sf)
                                End Using
                                g.Restore(st)
                            Else
                                Using sf As New StringFormat() With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                                    g.DrawString(CaptionText, f, tb, New RectangleF(textRect.Left + 6, textRect.Top, textRect.Width - 6, textRect.Height), sf)
                                End Using
                            End If
                        End Using
                    End If

                    ' Border
                    Select Case BorderStyle
                        Case BorderStyles.Raised
                            ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.RaisedInner)
                        Case BorderStyles.Raised3D
                            ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.Raised)
                        Case BorderStyles.Gradient
                            Using b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), BorderColor, ControlPaint.Dark(BorderColor), LinearGradientMode.ForwardDiagonal), p As New Pen(b, 2)
                                g.DrawRectangle(p, New Rectangle(1, 1, Width - 2, Height - 2))
                            End Using
                        Case Else
                            Using p As New Pen(BorderColor)
                                g.DrawPath(p, body)
                            End Using
                    End Select
                End Using
                MyBase.OnPaint(e)
            End Sub
        End Class
    End Class
End Namespace
