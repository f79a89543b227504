Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms.Calendar
Imports DalroVan

''' <summary>
''' frmMain's calendar panel and reminders through its own handlers, on a fresh database with one vehicle.
''' </summary>
Public Class CalendarTests
    Implements IDisposable

    ''' <summary>
    ''' The main form with its calendar panel open, shared by all of a test's steps; every check
    ''' drives it through its own controls and handlers rather than through clsMain directly.
    ''' </summary>
    Private fm As frmMain
    ''' <summary>
    ''' Path of the fresh database from TestDb.Create; the tests read the Termine table from it with
    ''' TestDb.Scalar to see what the calendar handlers wrote.
    ''' </summary>
    Private file As String

    Public Sub New()
        file = TestDb.Create()
        TestDb.Scalar(file, "Insert Into Fahrzeuge (Hersteller, Baureihe, Kennzeichen) Values ('VW', 'Golf', 'ZH 1')")
        ' An install date of today in yyyy-MM-dd form gives the full 30-day trial, as the licence
        ' tests in ClsMainTests trace, and both settings are stored before the form is created and
        ' shown.
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.ToString("yyyy-MM-dd"))
        SaveSetting("Cars-Management", "Settings", "DBCopy", "0")
        ' The My.Forms default instance is the same form until it is disposed, after which the
        ' next read makes a new one; Dispose closes it so each test starts from a new frmMain.
        fm = Global.DalroVan.My.MyProject.Forms.frmMain
        fm.Show()
        Application.DoEvents()
        modMain.FahrzeugID = 1
        ' FahrzeugID is set before the calendar button is clicked, so the panel opens for vehicle
        ' 1, the one row inserted above.
        fm.cmdKalender.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The next test's frmMain finds the state of a start: a BS without this form's bindings, no vehicle,
        ' no labels read.
        modMain.LoadMain = False
        ' Reminder dialogs opened by T1 ticks are closed before the main form, so none is left
        ' visible for the next test's Erinnerungen check.
        For Each f As Form In Erinnerungen()
            f.Close()
        Next
        ' The form may already be disposed, and Close is then skipped.
        If Not fm.IsDisposed Then fm.Close()
        modMain.BS = New BindingSource
        modMain.FahrzeugID = 0
        modMain.dict.Clear()
    End Sub

    ' The reminder dialogs shown (under Mono one that closed itself in its Load stays in OpenForms, disposed).
    Private Shared Function Erinnerungen() As List(Of frmErinnerung)
        Return Application.OpenForms.OfType(Of frmErinnerung).Where(Function(f) f.Visible).ToList()
    End Function

    ''' <summary>
    ''' Calls a control's protected On&lt;Event&gt; method by name through reflection, so the form's
    ''' handlers run as if the event had happened, with no real input; a missing e becomes
    ''' EventArgs.Empty.
    ''' </summary>
    Friend Shared Sub Raise(ByVal ctl As Object, ByVal OnEvent As String, Optional ByVal e As EventArgs = Nothing)
        ctl.GetType().GetMethod(OnEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>An item of the vehicle over the whole day, shown alone in the day view and clicked.</summary>
    Private Function KlickeNeuesItem(ByVal Tag As Date) As CalendarItem
        ' Midnight to the next midnight, with Tag 1L matching the vehicle's FahrzeugID; the item
        ' goes into both modMain._items and the calendar's own Items.
        Dim ci As New CalendarItem(fm.Calendar) With {.StartDate = Tag, .EndDate = Tag.AddDays(1), .Text = "Service", .Tag = 1L}
        modMain._items.Add(ci)
        fm.Calendar.Items.Add(ci)
        fm.MonthView.SelectionStart = Tag
        Raise(fm.MonthView, "OnClick")
        fm.cmdTag.PerformClick()
        ' MouseDown at the calendar's centre comes before Click, as a real click would; with the
        ' item alone filling the day view, that point lands on it.
        Raise(fm.Calendar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fm.Calendar.Width \ 2, fm.Calendar.Height \ 2, 0))
        Raise(fm.Calendar, "OnClick")
        Return ci
    End Function

    <Fact>
    Public Sub DayWeekAndMonthViewsShowTheRangeOfTheDayPicked()
        ' 13 March 2024 traced: the day view starts and ends on that day, the week view spans
        ' seven days from the culture's first weekday, and the month view covers 1 to 31 March.
        fm.MonthView.SelectionStart = #3/13/2024#
        Raise(fm.MonthView, "OnClick")
        fm.cmdTag.PerformClick()
        Assert.Equal({#3/13/2024#, #3/13/2024#}, {fm.Calendar.ViewStart, fm.Calendar.ViewEnd})

        fm.cmdWoche.PerformClick()
        Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek, fm.Calendar.ViewStart.DayOfWeek)
        Assert.Equal(fm.Calendar.ViewStart.AddDays(6), fm.Calendar.ViewEnd)
        Assert.InRange(#3/13/2024#, fm.Calendar.ViewStart, fm.Calendar.ViewEnd)

        fm.cmdMonat.PerformClick()
        Assert.Equal({#3/1/2024#, #3/31/2024#}, {fm.Calendar.ViewStart, fm.Calendar.ViewEnd})
        ' Another day picked keeps the month view.
        fm.MonthView.SelectionStart = #2/10/2024#
        Raise(fm.MonthView, "OnClick")
        ' 2024 is a leap year, so February's month view ends on the 29th.
        Assert.Equal({#2/1/2024#, #2/29/2024#}, {fm.Calendar.ViewStart, fm.Calendar.ViewEnd})
    End Sub

    <Fact>
    Public Sub MovingTheClickedItemWithThePickersWritesOneAppointmentAndMovesIt()
        ' Three days ahead keeps the item in the future.
        Dim Tag As Date = Date.Today.AddDays(3)
        Dim ci As CalendarItem = KlickeNeuesItem(Tag)
        Assert.Same(ci, modMain.contextItem)
        Assert.True(fm.KalenderToolStripMenuItem.Enabled And fm.DTPKalenderZeit.Enabled And fm.DTPKalenderEndZeit.Enabled And fm.DTPKalenderStartDatum.Enabled)
        Assert.Equal({Tag, Tag, Tag.AddDays(1)}, {fm.DTPKalenderStartDatum.Value, fm.DTPKalenderZeit.Value, fm.DTPKalenderEndZeit.Value})

        ' GotFocus before the change and Leave after it, in the order a user's edit would fire
        ' them; the write happens on Leave.
        Raise(fm.DTPKalenderZeit, "OnGotFocus")
        fm.DTPKalenderZeit.Value = Tag.AddHours(9.5)
        Raise(fm.DTPKalenderZeit, "OnLeave")
        ' Start moved to 09:30 keeps the item's length of one day, so the end moves to 09:30 of
        ' the next day as well.
        Assert.Equal({Tag.AddHours(9.5), Tag.AddDays(1).AddHours(9.5), Tag.AddDays(1).AddHours(9.5)}, {ci.StartDate, ci.EndDate, fm.DTPKalenderEndZeit.Value})
        Assert.NotEqual(0L, ci.id)
        ' The || concatenation packs the row count and the fields into one string: exactly one
        ' row, vehicle 1, the private appointment type, the day in dd.MM.yyyy, the time, and the
        ' item's id.
        Assert.Equal("1|1|Privater Termin|" & Tag.ToString("dd.MM.yyyy") & "|09:30|" & ci.id, TestDb.Scalar(file,
            "Select Count(*) || '|' || FahrzeugID || '|' || Terminart || '|' || Datum || '|' || Zeit || '|' || CalenderID From Termine"))

        fm.DTPKalenderStartDatum.Value = Tag.AddDays(1)
        Raise(fm.DTPKalenderStartDatum, "OnLeave")
        Assert.Equal(Tag.AddDays(1).AddHours(9.5), ci.StartDate)
        ' The count stays 1, so a date moved on Leave updates the appointment instead of writing a
        ' second one.
        Assert.Equal("1|" & Tag.AddDays(1).ToString("dd.MM.yyyy") & "|09:30|" & ci.id, TestDb.Scalar(file,
            "Select Count(*) || '|' || Datum || '|' || Zeit || '|' || CalenderID From Termine"))
    End Sub

    <Fact>
    Public Sub ColourTagAndTextComeBackFromTheItemsFile()
        KlickeNeuesItem(Date.Today)
        fm.redTagToolStripMenuItem.PerformClick()
        fm.editItemToolStripMenuItem.PerformClick()
        ' Single also proves edit mode opened exactly one text box inside the calendar.
        Dim Box As TextBox = fm.Calendar.Controls.OfType(Of TextBox).Single()
        Box.Text = "Reifenwechsel"
        Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.Enter))

        fm.SaveCalendarItems()
        fm.RefreshKalender()
        ' Save then reload from the items file; Assert.Single shows the reload replaces the list
        ' rather than adding to it.
        Dim ci As CalendarItem = Assert.Single(modMain._items)
        ' Colours are compared by ToArgb, as Color equality also compares names and a reloaded
        ' colour need not carry the name LightCoral.
        Assert.Equal(Color.LightCoral.ToArgb(), ci.BackgroundColor.ToArgb())
        Assert.Equal("Reifenwechsel", ci.Text)
    End Sub

    <Fact>
    Public Sub PatternComesBackFromTheItemsFile()
        KlickeNeuesItem(Date.Today)
        fm.hatchToolStripMenuItem.PerformClick()

        fm.SaveCalendarItems()
        fm.RefreshKalender()
        Dim ci As CalendarItem = Assert.Single(modMain._items)
        Assert.Equal({CObj(HatchStyle.Cross), Color.Gray.ToArgb()}, {CObj(ci.Pattern), ci.PatternColor.ToArgb()})
    End Sub

    <Fact>
    Public Sub ADueItemOpensTheReminderOnceAndOneNotYetDueDoesNot()
        modMain._items.Add(New CalendarItem(fm.Calendar) With {.id = 1, .StartDate = Now.AddMinutes(60), .EndDate = Now.AddMinutes(90), .Text = "Später"})
        ' One hour ahead is not yet due, so a tick opens no dialog.
        Raise(fm.T1, "OnTick")
        Application.DoEvents()
        Assert.Empty(Erinnerungen())

        modMain._items.Add(New CalendarItem(fm.Calendar) With {.id = 2, .StartDate = Now.AddMinutes(10), .EndDate = Now.AddMinutes(40), .Text = "Service"})
        Raise(fm.T1, "OnTick")
        ' A second tick while the dialog is open must not open another, so the due item is
        ' reminded only once.
        Raise(fm.T1, "OnTick")
        Application.DoEvents()
        Dim Erinnerung As frmErinnerung = Assert.Single(Erinnerungen())
        Assert.Equal("Service", Assert.Single(Erinnerung.lvTermine.Items.Cast(Of ListViewItem)).SubItems(1).Text)

        ' The dialog's refresh also lists a newly due item while no row is selected.
        modMain._items.Add(New CalendarItem(fm.Calendar) With {.id = 3, .StartDate = Now.AddMinutes(5), .EndDate = Now.AddMinutes(35), .Text = "Reifen"})
        ' The dialog's own timer refreshes its list and appends the new item after the one already
        ' listed.
        Raise(Erinnerung.T2, "OnTick")
        Assert.Equal({"Service", "Reifen"}, Erinnerung.lvTermine.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
    End Sub
End Class
