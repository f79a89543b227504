Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Calendar

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' The kind of view that cmdTag, cmdWoche and cmdMonat chose; MonthView.Click keeps it.
    Private KalenderAnsicht As DateInterval = DateInterval.Day
    ' The start of the selected item as it was shown or last written to Termine.
    Private KalenderStartVorher As Date
    ' The reminder dialog that T1 opened, while it is open.
    Private Erinnerung As frmErinnerung

    Private Sub cmdTag_Click(sender As Object, e As EventArgs) Handles cmdTag.Click
        ShowKalender(DateInterval.Day)
    End Sub

    Private Sub cmdWoche_Click(sender As Object, e As EventArgs) Handles cmdWoche.Click
        ShowKalender(DateInterval.WeekOfYear)
    End Sub

    Private Sub cmdMonat_Click(sender As Object, e As EventArgs) Handles cmdMonat.Click
        ShowKalender(DateInterval.Month)
    End Sub

    Private Sub MonthView_Click(sender As Object, e As EventArgs) Handles MonthView.Click
        MySelDate = MonthView.SelectionStart
        ShowKalender(KalenderAnsicht)
    End Sub

    ''' <summary>
    ''' Shows the day, the week (from the culture's first weekday, as the month view shows it) or the
    ''' month of the selected date; today while none is selected.
    ''' </summary>
    Private Sub ShowKalender(ByVal Ansicht As DateInterval)
        Dim Tag As Date = If(MySelDate = Date.MinValue, Date.Today, MySelDate.Date)
        Dim Start As Date

        KalenderAnsicht = Ansicht
        Select Case Ansicht
            Case DateInterval.WeekOfYear
                Start = Tag.AddDays(-((7 + Tag.DayOfWeek - CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek) Mod 7))
                Calendar.ViewStart = Start
                Calendar.ViewEnd = Start.AddDays(6)
            Case DateInterval.Month
                Start = New Date(Tag.Year, Tag.Month, 1)
                Calendar.ViewStart = Start
                Calendar.ViewEnd = Start.AddMonths(1).AddDays(-1)
            Case Else
                Calendar.ViewStart = Tag
                Calendar.ViewEnd = Tag
        End Select
    End Sub

    ''' <summary>
    ''' The item clicked becomes contextItem; the pickers show its start and end. CalenderSelected
    ''' keeps the pickers' ValueChanged from moving the item while they are set here.
    ''' </summary>
    Private Sub Calendar_Click(sender As Object, e As EventArgs) Handles Calendar.Click
        contextItem = Calendar.SelectedItem
        KalenderToolStripMenuItem.Enabled = contextItem IsNot Nothing
        DTPKalenderStartDatum.Enabled = contextItem IsNot Nothing
        DTPKalenderZeit.Enabled = contextItem IsNot Nothing
        DTPKalenderEndZeit.Enabled = contextItem IsNot Nothing
        If contextItem Is Nothing Then Exit Sub

        CalenderSelected = True
        CalItemID = contextItem.id
        MySelDate = contextItem.StartDate
        KalenderStartVorher = contextItem.StartDate
        DTPKalenderStartDatum.Value = contextItem.StartDate
        DTPKalenderZeit.Value = contextItem.StartDate
        DTPKalenderEndZeit.Value = contextItem.EndDate
    End Sub

    ' The end picker sets the item's end, the other two its start.
    Private Sub DTPKalender_Leave(sender As Object, e As EventArgs) Handles DTPKalenderStartDatum.Leave, DTPKalenderZeit.Leave, DTPKalenderEndZeit.Leave
        MoveKalenderItem(sender Is DTPKalenderEndZeit)
        WriteKalenderTermin()
    End Sub

    Private Sub DTPKalender_GotFocus(sender As Object, e As EventArgs) Handles DTPKalenderZeit.GotFocus, DTPKalenderEndZeit.GotFocus
        CalenderSelected = False
    End Sub

    Private Sub DTPKalender_ValueChanged(sender As Object, e As EventArgs) Handles DTPKalenderZeit.ValueChanged, DTPKalenderEndZeit.ValueChanged
        If Not CalenderSelected Then MoveKalenderItem(sender Is DTPKalenderEndZeit)
    End Sub

    ''' <summary>
    ''' Puts contextItem at the pickers' date and start time, keeping its length (the end picker
    ''' follows); with NeuesEnde its end takes the end picker's time instead (when after the start).
    ''' </summary>
    Private Sub MoveKalenderItem(ByVal NeuesEnde As Boolean)
        Dim Start As Date, Ende As Date

        If contextItem Is Nothing Then Exit Sub
        Start = DTPKalenderStartDatum.Value.Date + DTPKalenderZeit.Value.TimeOfDay
        Ende = Start + (contextItem.EndDate - contextItem.StartDate)
        If NeuesEnde AndAlso Start.Date + DTPKalenderEndZeit.Value.TimeOfDay > Start Then
            Ende = Start.Date + DTPKalenderEndZeit.Value.TimeOfDay
        End If
        contextItem.StartDate = Start
        contextItem.EndDate = Ende
        If Not NeuesEnde Then DTPKalenderEndZeit.Value = Ende
    End Sub

    ''' <summary>
    ''' An id for a new calendar item, one above those in Termine (CalenderID) and in the calendar, so
    ''' that frmErinnerung tells the items apart.
    ''' </summary>
    Private Function NeueKalenderID() As Long
        Dim rs As New ADODB.Recordset
        rs.Open("Select Max(CalenderID) As MaxID From Termine", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        NeueKalenderID = Math.Max(If(IsDBNull(rs.Fields("MaxID").Value), 0, CLng(rs.Fields("MaxID").Value)), _items.Select(Function(ci) ci.id).DefaultIfEmpty(0).Max()) + 1
        rs.Close()
    End Function

    ''' <summary>
    ''' Gives the item made for an appointment (ExtID) a new id and links the appointment to it: TermineAdd
    ''' finds it by CalenderID.
    ''' </summary>
    Private Sub VerbindeKalenderTermin(ByVal ci As CalendarItem)
        ci.id = NeueKalenderID()
        Dim cmd As ADODB.Command = NeuerBefehl("Update Termine Set CalenderID = ? Where ID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ci.id)
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ci.ExtID)
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' A moved start goes to Termine: a new private appointment linked by the item's id
    ''' (CalenderID), or the new date and time of the one already linked. An item gets its id here,
    ''' one above those in use.
    ''' </summary>
    Private Sub WriteKalenderTermin()
        If contextItem Is Nothing Then Exit Sub
        If contextItem.StartDate = KalenderStartVorher Then Exit Sub

        If contextItem.id = 0 Then contextItem.id = NeueKalenderID()
        CalItemID = contextItem.id
        TermineAdd(contextItem.StartDate, contextItem.StartDate, contextItem.Text, CalItemID, lvTermine, lvDashboardTermine)
        KalenderStartVorher = contextItem.StartDate
    End Sub

    Private Sub redTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles redTagToolStripMenuItem.Click
        SetKalenderFarbe(Color.LightCoral)
    End Sub

    Private Sub yellowTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles yellowTagToolStripMenuItem.Click
        SetKalenderFarbe(Color.Gold)
    End Sub

    Private Sub greenTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles greenTagToolStripMenuItem.Click
        SetKalenderFarbe(Color.LightGreen)
    End Sub

    Private Sub blueTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles blueTagToolStripMenuItem.Click
        SetKalenderFarbe(Color.LightSkyBlue)
    End Sub

    ''' <summary>
    ''' Any colour, chosen in a ColorDialog that starts at the last tag colour and keeps its custom
    ''' colours in the settings.
    ''' </summary>
    Private Sub otherColorTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles otherColorTagToolStripMenuItem.Click
        If contextItem Is Nothing Then Exit Sub
        Using dlg As New ColorDialog
            LoadColors(dlg, "Kalender")
            dlg.Color = TerminColor
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                SaveColors(dlg, "Kalender")
                SetKalenderFarbe(dlg.Color)
            End If
        End Using
    End Sub

    Private Sub SetKalenderFarbe(ByVal Farbe As Color)
        If contextItem Is Nothing Then Exit Sub
        TerminColor = Farbe
        contextItem.BackgroundColor = TerminColor
    End Sub

    Private Sub DiagonalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiagonalToolStripMenuItem.Click
        SetKalenderMuster(HatchStyle.ForwardDiagonal, Color.Gray)
    End Sub

    Private Sub VertikalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VertikalToolStripMenuItem.Click
        SetKalenderMuster(HatchStyle.Vertical, Color.Gray)
    End Sub

    Private Sub HorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HorizontalToolStripMenuItem.Click
        SetKalenderMuster(HatchStyle.Horizontal, Color.Gray)
    End Sub

    Private Sub hatchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles hatchToolStripMenuItem.Click
        SetKalenderMuster(HatchStyle.Cross, Color.Gray)
    End Sub

    ' No pattern: the calendar paints none in Color.Empty.
    Private Sub noneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles noneToolStripMenuItem.Click
        SetKalenderMuster(HatchStyle.Horizontal, Color.Empty)
    End Sub

    Private Sub SetKalenderMuster(ByVal Muster As HatchStyle, ByVal MusterFarbe As Color)
        If contextItem Is Nothing Then Exit Sub
        contextItem.Pattern = Muster
        contextItem.PatternColor = MusterFarbe
    End Sub

    Private Sub mnu5Min_Click(sender As Object, e As EventArgs) Handles mnu5Min.Click
        Calendar.TimeScale = 5
    End Sub

    Private Sub mnu6Min_Click(sender As Object, e As EventArgs) Handles mnu6Min.Click
        Calendar.TimeScale = 6
    End Sub

    Private Sub mnu10Min_Click(sender As Object, e As EventArgs) Handles mnu10Min.Click
        Calendar.TimeScale = 10
    End Sub

    Private Sub mnu15Min_Click(sender As Object, e As EventArgs) Handles mnu15Min.Click
        Calendar.TimeScale = 15
    End Sub

    Private Sub mnu30Min_Click(sender As Object, e As EventArgs) Handles mnu30Min.Click
        Calendar.TimeScale = 30
    End Sub

    Private Sub mnu1Hour_Click(sender As Object, e As EventArgs) Handles mnu1Hour.Click
        Calendar.TimeScale = 60
    End Sub

    Private Sub editItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles editItemToolStripMenuItem.Click
        If contextItem Is Nothing Then Exit Sub
        Calendar.EditItem(contextItem)
    End Sub

    ''' <summary>
    ''' Opens the reminder dialog, which lists the items now due and closes at once when none is. An
    ''' open one is left alone: its own timer keeps its list up to date.
    ''' </summary>
    Private Sub T1_Tick(sender As Object, e As EventArgs) Handles T1.Tick
        If Erinnerung IsNot Nothing AndAlso Not Erinnerung.IsDisposed Then Exit Sub
        Erinnerung = New frmErinnerung
        Erinnerung.Show(Me)
    End Sub

    ' BS_PositionChanged refills these lists while their pages are hidden; under Mono such a list paints no column
    ' header when its page is shown again, until it is laid out again.
    Private Sub Liste_VisibleChanged(sender As Object, e As EventArgs) Handles lvTermine.VisibleChanged, lvKontakte.VisibleChanged, LVFahrtenbuch.VisibleChanged, lvTankdaten.VisibleChanged, lvÜbrigeKosten.VisibleChanged, lvSchlüssel.VisibleChanged, lvReifen.VisibleChanged, lvReparaturen.VisibleChanged, lvSchäden.VisibleChanged
        Dim Liste As ListView = sender

        If Liste.Visible Then
            Liste.BeginUpdate()
            Liste.EndUpdate()
        End If
    End Sub

    ' The form does not dispose its components, so T1 would go on after it has closed.
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        T1.Enabled = False
    End Sub
End Class
