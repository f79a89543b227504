''' <summary>
''' The fuel history diagram that frmMain's cmdTankenDiagram opens: litres (left axis) and price per litre
''' (right axis) of each fuel entry, as two lines over the date.
''' </summary>
Public Class frmTankDiagramm
    Inherits Form

    ''' <summary>One point for each fuel entry: its date, litres and price per litre.</summary>
    Public ReadOnly Property Datum As New List(Of Date)
    Public ReadOnly Property Liter As New List(Of Double)
    Public ReadOnly Property Preis As New List(Of Double)
    Public Property LiterText As String = "Liter"
    Public Property PreisText As String = "Literpreis"

    Public Sub New()
        Me.Size = New Size(800, 500)
        Me.BackColor = Color.White
        Me.StartPosition = FormStartPosition.CenterParent
        Me.DoubleBuffered = True
        Me.ResizeRedraw = True
    End Sub

    Public Sub AddPunkt(ByVal TankDatum As Date, ByVal TankLiter As Double, ByVal TankPreis As Double)
        Datum.Add(TankDatum)
        Liter.Add(TankLiter)
        Preis.Add(TankPreis)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim Fläche As New Rectangle(70, 40, ClientSize.Width - 140, ClientSize.Height - 90)
        If Fläche.Width <= 0 Or Fläche.Height <= 0 Then Exit Sub

        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.DrawRectangle(Pens.Gray, Fläche)

        ' Legend
        g.FillRectangle(Brushes.RoyalBlue, Fläche.Left, 15, 12, 12)
        g.DrawString(LiterText, Font, Brushes.Black, Fläche.Left + 16, 14)
        g.FillRectangle(Brushes.OrangeRed, Fläche.Left + 150, 15, 12, 12)
        g.DrawString(PreisText, Font, Brushes.Black, Fläche.Left + 166, 14)
        If Datum.Count = 0 Then Exit Sub

        ' The dates span the width; one date alone sits in the middle of two days.
        Dim Von As Double = Datum.Min.ToOADate, Bis As Double = Datum.Max.ToOADate
        If Bis = Von Then Von -= 1 : Bis += 1
        Dim MaxLiter As Double = Math.Max(Liter.Max * 1.1, 1), MaxPreis As Double = Math.Max(Preis.Max * 1.1, 0.01)

        ' Axis labels: five steps on both value axes, the first, middle and last date below.
        For i As Integer = 0 To 5
            Dim y As Single = Fläche.Bottom - CSng(Fläche.Height * i / 5)
            g.DrawLine(Pens.Gainsboro, Fläche.Left, y, Fläche.Right, y)
            g.DrawString(Format(MaxLiter * i / 5, "0"), Font, Brushes.RoyalBlue, 5, y - 7)
            g.DrawString(Format(MaxPreis * i / 5, "0.000"), Font, Brushes.OrangeRed, Fläche.Right + 5, y - 7)
        Next
        For Each t As Double In {Von, (Von + Bis) / 2, Bis}
            Dim x As Single = Fläche.Left + CSng(Fläche.Width * (t - Von) / (Bis - Von))
            g.DrawString(Date.FromOADate(t).ToString("dd.MM.yyyy"), Font, Brushes.Black, x - 30, Fläche.Bottom + 5)
        Next

        For Each Reihe As Object() In {New Object() {Liter, MaxLiter, Color.RoyalBlue}, New Object() {Preis, MaxPreis, Color.OrangeRed}}
            Dim Werte As List(Of Double) = Reihe(0), Max As Double = Reihe(1)
            Dim Punkte(Datum.Count - 1) As PointF
            For i As Integer = 0 To Datum.Count - 1
                Punkte(i) = New PointF(Fläche.Left + CSng(Fläche.Width * (Datum(i).ToOADate - Von) / (Bis - Von)),
                                       Fläche.Bottom - CSng(Fläche.Height * Werte(i) / Max))
            Next
            Using Stift As New Pen(CType(Reihe(2), Color), 2), Pinsel As New SolidBrush(CType(Reihe(2), Color))
                If Punkte.Length > 1 Then g.DrawLines(Stift, Punkte)
                For Each p As PointF In Punkte
                    g.FillEllipse(Pinsel, p.X - 3, p.Y - 3, 6, 6)
                Next
            End Using
        Next
    End Sub

End Class
