Imports System.Drawing.Drawing2D

Namespace CalendarDemo
''' <summary>
''' Store data for a calendar item
''' </summary>
Public Class ItemInfo
    Public ID As Long
    Public FahrzeugID As Long
    Public ExtID As Long
    Public StartTime As Date
    Public EndTime As Date
    Public Text As String
    Public Erinnern As Boolean
    Public RemindIn As Integer
    Public RemindAt As Date
    Public Reminded As Boolean

    Public A As Integer
    Public R As Integer
    Public G As Integer
    Public B As Integer

    Public pattern As HatchStyle
    ' The pattern's colour as ARGB (like A/R/G/B, which a Color field can't be stored as); 0: no pattern.
    Public patternColor As Integer

    Sub New()

    End Sub

    Sub New(startTime As Date, endTime As Date, text As String, color As Color)

        Me.StartTime = startTime
        Me.EndTime = endTime
        Me.Text = text
        A = color.A
        R = color.R
        G = color.G
        B = color.B

    End Sub

End Class
End Namespace
