Imports DalroVan

''' <summary>
''' frmMain as the program starts it: its default instance shown (Load, Shown) on a fresh database made from
''' Fahrzeuge.sql, with the settings under the test run's HOME.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private fm As frmMain
    Private file As String

    ''' <summary>A fresh database with these vehicles ("Hersteller;Baureihe;Kennzeichen"), IDs 1, 2 …</summary>
    Private Sub NeueDb(ParamArray Fahrzeuge() As String)
        ' TestDb.Create makes a new database and its path goes into file, which Sql reads, so this
        ' must come before any insert below.
        file = TestDb.Create()
        For Each f As String In Fahrzeuge
            ' Each entry is split on ';' into manufacturer, series and plate; an entry with fewer
            ' than two semicolons throws at p(2).
            Dim p() As String = f.Split(";"c)
            Sql("Insert Into Fahrzeuge (Hersteller, Baureihe, Kennzeichen) Values ('" & p(0) & "', '" & p(1) & "', '" & p(2) & "')")
        Next
    End Sub

    ''' <summary>
    ''' Gives back the single value that TestDb.Scalar returns for the query on the current
    ''' database; callers ignore it for inserts and updates.
    ''' </summary>
    Private Function Sql(ByVal s As String) As Object
        Return TestDb.Scalar(file, s)
    End Function

    ''' <summary>
    ''' Shows frmMain as the program does, without any message; the first start was on Installationsdatum
    ''' ("" = none yet). No key is registered and no licence paid unless Zahlung says so; no backup copy
    ''' is set up.
    ''' </summary>
    Private Sub Starte(Optional ByVal Installationsdatum As String = Nothing, Optional ByVal Zahlung As String = "")
        ' Nothing means today, written as yyyy-MM-dd; an empty string passes through the If and
        ' makes Setze delete the setting, so Starte("") is a start with no date stored yet.
        Setze("Installationsdatum", If(Installationsdatum, Date.Today.ToString("yyyy-MM-dd")))
        Setze("Key", "")
        Setze("Zahlung", Zahlung)
        Setze("DBCopy", "")
        ' The module state is reset before the default instance is fetched, so Load finds no
        ' labels, binding or vehicle ID left over from an earlier form.
        NeuerProzess()
        ' The My.Forms default instance is created anew on access once the previous one has been
        ' disposed, so each Starte gets a fresh frmMain.
        fm = Global.DalroVan.My.MyProject.Forms.frmMain
        ' Load and Shown run inside Modal, so any message they raise is answered and not left
        ' blocking; the empty list asserts that they raise none.
        Assert.Empty(Modal(Sub()
                               fm.Show()
                               Application.DoEvents()
                           End Sub))
    End Sub

    Private Shared Sub Setze(ByVal Key As String, ByVal Wert As String)
        ' A non-empty value is saved; an empty one deletes the key, but only if it exists, because
        ' DeleteSetting raises an error for a missing key.
        If Wert <> "" Then
            SaveSetting("Cars-Management", "Settings", Key, Wert)
        ElseIf GetSetting("Cars-Management", "Settings", Key) <> "" Then
            DeleteSetting("Cars-Management", "Settings", Key)
        End If
    End Sub

    ''' <summary>
    ''' Runs Aktion while a timer answers each modal window that opens: a message box is answered Yes
    ''' (or OK) and its caption kept, any other dialog is handed to Dialog and then closed.
    ''' </summary>
    Private Shared Function Modal(ByVal Aktion As Action, Optional ByVal Dialog As Action(Of Form) = Nothing) As List(Of String)
        ' Meldungen collects the captions of the message boxes; Gesehen keeps a window from being
        ' handled again on a later tick while it is still closing.
        Dim Meldungen As New List(Of String), Gesehen As New List(Of Form)
        ' A WinForms Timer ticks on the UI thread, even inside the nested message loop of a modal
        ' window, which is how it can answer while Aktion is blocked.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' OpenForms is copied first because clicking or closing a
                                   ' window changes the collection during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Modal OrElse Gesehen.Contains(f) Then Continue For
                                       Gesehen.Add(f)
                                       ' Windows whose type is named MessageBoxForm count as
                                       ' message boxes; First throws if such a box has neither a
                                       ' Yes nor an OK button.
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Meldungen.Add(f.Text)
                                           f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Yes" OrElse b.Text = "OK").PerformClick()
                                       Else
                                           ' Dialog works on the window first, e.g. fills and
                                           ' saves it; Close follows only if that has not already
                                           ' disposed it.
                                           If Dialog IsNot Nothing Then Dialog(f)
                                           If Not f.IsDisposed Then f.Close()
                                       End If
                                   Next
                               End Sub
            ' The timer runs only while Aktion does: leaving the Using block disposes it, so no
            ' window opened afterwards is answered.
            t.Start()
            Aktion()
        End Using
        Return Meldungen
    End Function

    ''' <summary>The module state of a fresh process: no labels read, no vehicle bound or shown.</summary>
    Private Shared Sub NeuerProzess()
        ' Clearing dict makes frmMain read the label texts again; a new BindingSource and
        ' FahrzeugID 0 mean no vehicle is bound yet.
        modMain.dict.Clear()
        modMain.LoadMain = False
        modMain.BS = New BindingSource
        modMain.FahrzeugID = 0
    End Sub

    ''' <summary>A control of frmMain by its name.</summary>
    Private Function Teil(Of T)(ByVal Name As String) As T
        ' Designer controls are non-public instance properties of the form, so a name can be
        ' looked up by reflection; an unknown name gives Nothing and GetValue then throws.
        Return CType(GetType(frmMain).GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(fm), T)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, so the form is closed and the module state reset
        ' before the next test starts.
        If fm IsNot Nothing AndAlso Not fm.IsDisposed Then fm.Close()
        NeuerProzess()
    End Sub

    <Fact>
    Public Sub StartShowsTheVehiclesAndTheDashboard()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        ' The appointment is dated three days ahead in dd.MM.yyyy, the format Termine uses here,
        ' so it counts as one upcoming entry on the dashboard.
        Sql("Insert Into Termine (FahrzeugID, Terminart, Ort, Datum, Zeit, Erledigt) Values (1, 'Service', 'Garage', '" & Date.Today.AddDays(3).ToString("dd.MM.yyyy") & "', '10:00', 0)")
        Starte()

        ' A vehicle's list text is its manufacturer and series on two lines.
        Assert.Equal({"VW" & vbCrLf & "Golf", "Opel" & vbCrLf & "Astra"}, fm.lvFahrzeuge.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("ZH 1", fm.txtKennzeichen.Text)
        Assert.Equal(1L, modMain.FahrzeugID)
        Assert.True(fm.PanelÜbersicht.Visible)
        Assert.Equal(1, fm.lvDashboardTermine.Items.Count)
        Assert.Equal("Nein", fm.txtLizenziert.Text)
        Assert.True(modMain.LoadMain)
        Assert.True(fm.T1.Enabled)
    End Sub

    <Fact>
    Public Sub SelectingAnotherVehicleRefreshesThePanels()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2", "Fiat;Panda;ZH 3")
        ' Only vehicle 1 gets a registration date, so the picker of vehicle 2 showing today proves
        ' the value was not carried over from vehicle 1.
        Sql("Update Fahrzeuge Set Zulassung = '01.03.2020' Where ID = 1")
        Sql("Insert Into Termine (FahrzeugID, Terminart, Ort, Datum, Zeit, Erledigt) Values (2, 'Service', 'Garage', '" & Date.Today.AddDays(3).ToString("dd.MM.yyyy") & "', '10:00', 0)")
        ' -1 is stored for true in Aktiv and Eingebaut.
        Sql("Insert Into Kontakte (FahrzeugID, Vorname, Nachname, Aktiv) Values (2, 'Anna', 'Muster', -1)")
        Sql("Insert Into Reifen (FahrzeugID, Hersteller, Eingebaut, Ausgebaut) Values (2, 'Pirelli', -1, 0)")
        Starte()

        fm.lvFahrzeuge.Items(1).Selected = True
        Assert.Equal(1, modMain.BS.Position)
        Assert.Equal("ZH 2", fm.txtKennzeichen.Text)
        Assert.Equal(Date.Today.ToString("dd.MM.yyyy"), fm.DTPickerZulassung.Text)
        Assert.Equal(2L, modMain.FahrzeugID)
        Assert.Equal(2L, CLng(modMain.FahrzeugRec.Fields("ID").Value))
        ' Each of vehicle 2's lists holds exactly the one row inserted for it.
        Assert.Equal({1, 1, 1}, {fm.lvTermine.Items.Count, fm.lvKontakte.Items.Count, fm.lvReifen.Items.Count})

        ' The navigator's buttons move one vehicle at a time, list and BS alike.
        fm.BindingNavigatorMoveNextItem.PerformClick()
        ' Vehicle 3 is at position 2 and has no rows, so all three lists empty out.
        Assert.Equal({2, 2}, {modMain.BS.Position, fm.lvFahrzeuge.SelectedIndices(0)})
        Assert.Equal({0, 0, 0}, {fm.lvTermine.Items.Count, fm.lvKontakte.Items.Count, fm.lvReifen.Items.Count})
    End Sub

    <Fact>
    Public Sub TheSizeFieldsTakeDigitsOnlyAndAddReturnsOnceAPlateIsLeft()
        NeueDb("VW;Golf;ZH 1")
        Starte()
        fm.cmdFahrzeugBasisdaten.PerformClick()

        fm.txtLeergewicht.Text = "12x"
        ' "12x" with the X key gives exactly one message and leaves only the digits, "12".
        Assert.Single(Modal(Sub() CalendarTests.Raise(fm.txtLeergewicht, "OnKeyDown", New KeyEventArgs(Keys.X))))
        Assert.Equal("12", fm.txtLeergewicht.Text)
        ' A digit key raises no message.
        Assert.Empty(Modal(Sub() CalendarTests.Raise(fm.txtHöhe, "OnKeyDown", New KeyEventArgs(Keys.D5))))

        fm.BindingNavigatorAddNewItem.PerformClick()
        ' Adding is disabled while the new vehicle has no plate and enabled again once a plate is
        ' typed and the box is left.
        Assert.False(fm.BindingNavigatorAddNewItem.Enabled)
        fm.txtKennzeichen.Text = "ZH 9"
        CalendarTests.Raise(fm.txtKennzeichen, "OnLeave")
        Assert.True(fm.BindingNavigatorAddNewItem.Enabled)
    End Sub

    <Fact>
    Public Sub APictureWithinTheBoundsIsKeptAndEachVehicleShowsItsOwnWhenMoving()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        Dim Ordner As String = IO.Path.GetDirectoryName(file)
        ' Three blank pictures are saved next to the database, each named by its width: 700.png
        ' (700 x 500), 500.png (500 x 700) and 300.png (300 x 200).
        For Each Grösse As Drawing.Size In {New Drawing.Size(700, 500), New Drawing.Size(500, 700), New Drawing.Size(300, 200)}
            Using b As New Drawing.Bitmap(Grösse.Width, Grösse.Height)
                b.Save(IO.Path.Combine(Ordner, Grösse.Width & ".png"), Drawing.Imaging.ImageFormat.Png)
            End Using
        Next
        ' Vehicle 2 already stores the small picture, so moving to it must show 300 x 200.
        Sql("Update Fahrzeuge Set FahrzeugImagePfad = '" & IO.Path.Combine(Ordner, "300.png") & "' Where ID = 2")
        Starte()
        fm.cmdFahrzeugBasisdaten.PerformClick()
        ' With InitialDirectory set, setting FileName to a bare name finds the file there.
        fm.dlgImageOpen.InitialDirectory = Ordner

        ' 700 wide is refused with message 191, 500 x 700 is stored for the plate.
        For Each Bild As String In {"700.png", "500.png"}
            fm.dlgImageOpen.FileName = Bild
            ' The open dialog is accepted through its AcceptButton; a message box raised along the
            ' way is answered by Modal.
            Modal(Sub() fm.cmdSaveImage.PerformClick(), Sub(d) d.AcceptButton.PerformClick())
            ' Appending "" turns a NULL column into "", so the refused picture compares as empty,
            ' while 500.png stores its full path.
            Assert.Equal(If(Bild = "700.png", "", IO.Path.Combine(Ordner, Bild)), Sql("Select FahrzeugImagePfad From Fahrzeuge Where ID = 1") & "")
        Next
        ' The dialog cancelled keeps the picture, without a message.
        Assert.Empty(Modal(Sub() fm.cmdSaveImage.PerformClick()))
        Assert.Equal(New Drawing.Size(500, 700), fm.picFahrzeug.Image.Size)

        fm.BindingNavigatorMoveNextItem.PerformClick()
        Assert.Equal(New Drawing.Size(300, 200), fm.picFahrzeug.Image.Size)
        Assert.True(fm.BindingNavigatorMovePreviousItem.Enabled)
        ' Moving back from vehicle 2 reloads vehicle 1's stored 500 x 700 picture.
        fm.BindingNavigatorMovePreviousItem.PerformClick()
        Assert.Equal(New Drawing.Size(500, 700), fm.picFahrzeug.Image.Size)
    End Sub

    <Fact>
    Public Sub SavingANewVehicleAndThenItsChange()
        NeueDb("VW;Golf;ZH 1")
        Starte()

        fm.BindingNavigatorAddNewItem.PerformClick()
        ' Adding clears the bound fields, starting with the plate.
        Assert.Equal("", fm.txtKennzeichen.Text)
        fm.cmbHersteller.Text = "Skoda"
        fm.cmbBaureihe.Text = "Octavia"
        fm.txtKennzeichen.Text = "ZH 9"
        fm.txtFarbe.Text = "Blau"
        fm.BindingNavSave.PerformClick()
        ' The new row gets ID 2 after the single seeded vehicle; || joins the columns so that one
        ' scalar checks all four.
        Assert.Equal("Skoda|Octavia|ZH 9|Blau", Sql("Select Hersteller || '|' || Baureihe || '|' || Kennzeichen || '|' || Farbe From Fahrzeuge Where ID = 2"))
        Assert.Equal(1, fm.lvFahrzeuge.SelectedIndices(0))
        Assert.Equal("Skoda" & vbCrLf & "Octavia", fm.lvFahrzeuge.Items(1).Text)
        Assert.Equal(2L, modMain.FahrzeugID)

        fm.txtFarbe.Text = "Rot"
        fm.BindingNavSave.PerformClick()
        ' Still two rows: the second save updated vehicle 2 instead of inserting, and vehicle 1
        ' kept its manufacturer.
        Assert.Equal("2 Rot VW", String.Join(" ", Sql("Select Count(*) From Fahrzeuge"), Sql("Select Farbe From Fahrzeuge Where ID = 2"), Sql("Select Hersteller From Fahrzeuge Where ID = 1")))
    End Sub

    <Fact>
    Public Sub DeletingAVehicleRemovesItAndShowsTheNext()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        Starte()

        fm.BindingNavDelete.PerformClick()
        ' Group_Concat lists every remaining plate, so "ZH 2" alone shows that only vehicle 1 was
        ' deleted.
        Assert.Equal("ZH 2", Sql("Select Group_Concat(Kennzeichen) From Fahrzeuge"))
        Assert.Equal(1, fm.lvFahrzeuge.Items.Count)
        Assert.Equal("ZH 2", fm.txtKennzeichen.Text)
        Assert.Equal(2L, modMain.FahrzeugID)
    End Sub

    ''' <summary>
    ''' The cases are: 10 days after the first start, no payment, 20 days left; 31 days, no payment,
    ''' "0" shown and expired; 31 days with Zahlung "1", label hidden and not expired.
    ''' </summary>
    <Theory>
    <InlineData("10", "", "20", False)>
    <InlineData("31", "", "0", True)>
    <InlineData("31", "1", Nothing, False)>
    Public Sub TheTrialShowsItsDaysLeftAndStopsSavingOnceTheyAreSpent(ByVal TageHer As Integer, ByVal Zahlung As String, ByVal TageÜbrig As String, ByVal Abgelaufen As Boolean)
        Dim Erster As String = Date.Today.AddDays(-TageHer).ToString("yyyy-MM-dd")
        NeueDb("VW;Golf;ZH 1")
        ' Zahlung is cleared even if Starte fails, so a paid state does not reach later tests.
        Try
            Starte(Erster, Zahlung)
        Finally
            Setze("Zahlung", "")
        End Try

        Assert.Equal(Erster, GetSetting("Cars-Management", "Settings", "Installationsdatum"))
        Assert.Equal(TageÜbrig IsNot Nothing, fm.lblTestphaseBisInfo.Visible)
        ' The expected text is the label item with its [$] placeholder replaced by the days left.
        If TageÜbrig IsNot Nothing Then Assert.Equal(MyNSLabels.GetItem(184, 1).Replace("[$]", TageÜbrig), fm.lblTestphaseBisInfo.Text)
        Assert.Equal(Abgelaufen, fm.TestZeitraumAbgelaufen)

        fm.txtFarbe.Text = "Rot"
        fm.BindingNavSave.PerformClick()
        ' Once expired, saving leaves Farbe NULL, which compares as "".
        Assert.Equal(If(Abgelaufen, "", "Rot"), Sql("Select Farbe From Fahrzeuge") & "")
    End Sub

    <Fact>
    Public Sub TheFirstStartWithoutVehiclesKeepsItsDateAndWaitsForTheFirstVehicle()
        NeueDb()
        ' ErsteSchritte is removed, so this start counts as the very first one.
        Setze("ErsteSchritte", "")
        Starte("")

        ' With no date stored, starting writes today's date.
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), GetSetting("Cars-Management", "Settings", "Installationsdatum"))
        ' A trial starting today shows 30 days left.
        Assert.Equal(MyNSLabels.GetItem(184, 1).Replace("[$]", "30"), fm.lblTestphaseBisInfo.Text)
        Assert.Equal("1", GetSetting("Cars-Management", "Settings", "ErsteSchritte"))
        Assert.Equal(0, fm.lvFahrzeuge.Items.Count)
        ' With no vehicle the plate box stays disabled until the first vehicle is saved.
        Assert.False(fm.txtKennzeichen.Enabled)

        fm.BindingNavigatorAddNewItem.PerformClick()
        fm.txtKennzeichen.Text = "ZH 1"
        fm.BindingNavSave.PerformClick()
        Assert.Equal(1, fm.lvFahrzeuge.Items.Count)
        Assert.True(fm.txtKennzeichen.Enabled)
        Assert.Equal(1L, modMain.FahrzeugID)
    End Sub

    <Fact>
    Public Sub AnAppointmentPutIntoTheCalendarStaysWithItsVehicle()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        Starte()

        fm.cmdFahrzeugBasisdaten.PerformClick()
        ' The frmTermine window is filled and saved by the Dialog handler; Fragen collects the
        ' message boxes raised meanwhile.
        Dim Fragen As List(Of String) = Modal(Sub() fm.cmdAddTermin.PerformClick(),
                                              Sub(d)
                                                  Dim t As frmTermine = CType(d, frmTermine)
                                                  t.cmbTerminart.Text = "Service"
                                                  t.txtOrt.Text = "Garage"
                                                  t.cmdSpeichern.PerformClick()
                                              End Sub)
        ' Exactly one message box appears while the appointment is added.
        Assert.Equal(1, Fragen.Count)
        Assert.Equal(1, fm.lvTermine.Items.Count)
        Dim Eintrag As System.Windows.Forms.Calendar.CalendarItem = Assert.Single(fm.Calendar.Items)
        Assert.Equal("Service Garage", Eintrag.Text)
        ' ExtID ties the calendar item to the Termine row's ID.
        Assert.Equal(CLng(Sql("Select ID From Termine")), Eintrag.ExtID)

        fm.lvFahrzeuge.Items(1).Selected = True
        ' Leaving vehicle 1 writes its calendar items to a file named after the database path with
        ' "_1_items.xml" appended.
        Assert.True(IO.File.Exists(IO.Path.ChangeExtension(file, Nothing) & "_1_items.xml"))
        Assert.Empty(fm.Calendar.Items)
        fm.lvFahrzeuge.Items(0).Selected = True
        ' Going back to vehicle 1 loads its item again.
        Assert.Equal("Service Garage", Assert.Single(fm.Calendar.Items).Text)
    End Sub

    ''' <summary>An appointment of the first vehicle on Tag at 00:00, put into the calendar.</summary>
    Private Function NeuerKalenderTermin(ByVal Tag As Date) As System.Windows.Forms.Calendar.CalendarItem
        fm.cmdFahrzeugBasisdaten.PerformClick()
        Modal(Sub() fm.cmdAddTermin.PerformClick(),
              Sub(d)
                  Dim t As frmTermine = CType(d, frmTermine)
                  t.cmbTerminart.Text = "Service"
                  ' Tag comes from Date.Today, so its time is 00:00 and both pickers give
                  ' midnight.
                  t.dtpDatum.Value = Tag
                  t.dtpZeit.Value = Tag
                  t.cmdSpeichern.PerformClick()
              End Sub)
        ' Assert.Single requires the calendar to hold no other item.
        Return Assert.Single(fm.Calendar.Items)
    End Function

    <Fact>
    Public Sub AnAppointmentsItemMovedWithThePickersMovesThatAppointmentAlsoAfterARestart()
        Dim Tag As Date = Date.Today.AddDays(3)
        NeueDb("VW;Golf;ZH 1")
        Starte()
        Dim ci As System.Windows.Forms.Calendar.CalendarItem = NeuerKalenderTermin(Tag)

        fm.cmdKalender.PerformClick()
        fm.MonthView.SelectionStart = Tag
        CalendarTests.Raise(fm.MonthView, "OnClick")
        fm.cmdTag.PerformClick()
        ' The mouse-down point lies in the middle of the calendar's width, just below the top;
        ' Assert.Same then checks that the click landed on the new item.
        CalendarTests.Raise(fm.Calendar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fm.Calendar.Width \ 2, fm.Calendar.Font.Height + 13, 0))
        CalendarTests.Raise(fm.Calendar, "OnClick")
        Assert.Same(ci, modMain.contextItem)
        fm.DTPKalenderStartDatum.Value = Tag.AddDays(1)
        ' GotFocus before the value change and Leave after it are both raised, because the move is
        ' written on leaving the time picker.
        CalendarTests.Raise(fm.DTPKalenderZeit, "OnGotFocus")
        fm.DTPKalenderZeit.Value = Tag.AddHours(9.5)
        CalendarTests.Raise(fm.DTPKalenderZeit, "OnLeave")
        ' The count stays 1: the appointment is moved, not copied, to the next day at 09:30 (9.5
        ' hours after midnight).
        Assert.Equal("1|" & Tag.AddDays(1).ToString("dd.MM.yyyy") & "|09:30", Sql("Select Count(*) || '|' || Datum || '|' || Zeit From Termine"))
        Assert.Equal("09:30", fm.lvTermine.Items(0).SubItems(4).Text)

        fm.Close()
        Starte()
        ci = Assert.Single(fm.Calendar.Items)
        ' After the restart the single item loaded carries the row's CalenderID and its new date
        ' and time.
        Assert.Equal(Sql("Select CalenderID || ' ' || Datum || ' ' || Zeit From Termine"), ci.id & " " & ci.StartDate.ToString("dd.MM.yyyy HH:mm"))
    End Sub

    <Fact>
    Public Sub AnAppointmentDeletedWithItsItemLeavesTheCalendarAtOnce()
        NeueDb("VW;Golf;ZH 1")
        Starte()
        NeuerKalenderTermin(Date.Today.AddDays(3))

        fm.lvTermine.Items(0).Selected = True
        Modal(Sub() fm.cmdDeleteTermin.PerformClick())
        ' Deleting the appointment empties the calendar without a vehicle change.
        Assert.Empty(fm.Calendar.Items)
    End Sub

    <Fact>
    Public Sub TheTotalsMatchTheListsAfterAVehicleChangeAndADelete()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        Dim Heute As String = Date.Today.ToString("yyyy-MM-dd")
        ' Vehicle 2 has 40 + 30 = 70 litres and 80 + 60 = 140 in total; vehicle 1's row must not
        ' count.
        Sql("Insert Into Tankdaten (FahrzeugID, Nr, DatumZeit, Liter, Total) Values (1, 1, '" & Heute & " 07:00', 50, 90), (2, 1, '" & Heute & " 08:00', 40, 80), (2, 2, '" & Heute & " 09:00', 30, 60)")
        Sql("Insert Into Reparaturen (FahrzeugID, Nr, Datum, Kosten, MwSt, Total) Values (2, 1, '" & Heute & "', 100, 8, 108), (2, 2, '" & Heute & "', 50, 4, 54)")
        Starte()

        fm.lvFahrzeuge.Items(1).Selected = True
        ' Format with "0.00" yields the current culture's decimal separator, matching the text
        ' boxes.
        Assert.Equal({Format(70, "0.00"), Format(140, "0.00")}, {fm.txtTankenTotalLiter.Text, fm.txtTankenTotalPreisTotal.Text})

        fm.cmdTanken.PerformClick()
        fm.lvTankdaten.Items(0).Selected = True
        Modal(Sub() fm.cmdDeleteTankItem.PerformClick())
        ' Deleting the first listed refuel leaves 30 litres and 60.
        Assert.Equal({Format(30, "0.00"), Format(60, "0.00")}, {fm.txtTankenTotalLiter.Text, fm.txtTankenTotalPreisTotal.Text})

        fm.cmdReparaturen.PerformClick()
        fm.lvReparaturen.Items(0).Selected = True
        Modal(Sub() fm.cmdRepDelete.PerformClick())
        ' The repairs are 100/8/108 and 50/4/54; after deleting the first listed one, the totals
        ' equal the second.
        Assert.Equal({Format(50, "0.00"), Format(4, "0.00"), Format(54, "0.00")}, {fm.txtRepKosten.Text, fm.txtRepMwSt.Text, fm.txtRepTotal.Text})
    End Sub

    <Fact>
    Public Sub SelectingADamageMarksItOnTheSketchBesideTheListInsideTheWindow()
        NeueDb("VW;Golf;ZH 1")
        ' The damage is marked at 100, 60 on the sketch.
        Sql("Insert Into Schäden (FahrzeugID, Nr, Datum, MarkX, MarkY) Values (1, 1, '2024-04-01', 100, 60)")
        Starte()

        fm.cmdSchäden.PerformClick()
        fm.lvSchäden.Items(0).Selected = True
        Dim Skizze As Drawing.Bitmap = CType(fm.picMainSkizzen.Image, Drawing.Bitmap)
        Assert.Equal(New Drawing.Size(334, 207), Skizze.Size)
        ' Some pixel in columns 108 to 111 of row 60 must have a green channel below 128.
        Assert.True(Enumerable.Range(108, 4).Any(Function(x) Skizze.GetPixel(x, 60).G < 128))
        Assert.InRange(fm.pnlSchäden.Right, 0, fm.ClientSize.Width)
        ' Both panels must end within their container's client width.
        Assert.InRange(fm.ppnlSchadendetails.Right, 0, fm.pnlSchäden.ClientSize.Width)
    End Sub

    ''' <summary>
    ''' The lists that choosing another vehicle refills while their pages are hidden show their column names on
    ''' screen once their page is shown; so does the vehicle page's appointment list after the navigator moved on.
    ''' </summary>
    <Fact>
    Public Sub TheListsShowTheirColumnNamesAfterTheVehicleChanges()
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2", "Fiat;Panda;ZH 3")
        Starte()
        fm.cmdFahrzeugBasisdaten.PerformClick()
        ' Vehicle 2 is chosen while the vehicle page is shown, so every page in the loop was
        ' refilled while hidden.
        fm.lvFahrzeuge.Items(1).Selected = True

        ' Each pair holds a ribbon button and the list its page shows.
        For Each Seite As String() In {({"cmdTanken", "lvTankdaten"}), ({"cmdKontakte", "lvKontakte"}), ({"cmdKosten", "lvÜbrigeKosten"}),
                                       ({"cmdSchlüssel", "lvSchlüssel"}), ({"cmdFahrtenbuch", "LVFahrtenbuch"}), ({"cmdReparaturen", "lvReparaturen"}),
                                       ({"cmdSchäden", "lvSchäden"}), ({"cmdReifen", "lvReifen"})}
            Teil(Of RibbonButton)(Seite(0)).PerformClick()
            ' The list name is the message shown if the assert fails.
            Assert.True(ZeigtSpaltennamen(Teil(Of ListView)(Seite(1))), Seite(1))
        Next
        fm.BindingNavigatorMoveNextItem.PerformClick()
        fm.cmdFahrzeugBasisdaten.PerformClick()
        Assert.True(ZeigtSpaltennamen(fm.lvTermine))
    End Sub

    ''' <summary>Whether the top of the list, its header, shows dark pixels (the column names) on the screen.</summary>
    Private Shared Function ZeigtSpaltennamen(ByVal lv As ListView) As Boolean
        ' The header strip is the list's client width by one font height, in screen coordinates,
        ' clipped to the primary screen for CopyFromScreen.
        Dim r As Drawing.Rectangle = Drawing.Rectangle.Intersect(lv.RectangleToScreen(New Drawing.Rectangle(0, 0, lv.ClientSize.Width, lv.Font.Height)), Screen.PrimaryScreen.Bounds)
        ' Ten rounds of DoEvents with 50 ms pauses, about half a second, let the list paint before
        ' the screen is copied.
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Using Bild As New Drawing.Bitmap(r.Width, r.Height), g As Drawing.Graphics = Drawing.Graphics.FromImage(Bild)
            g.CopyFromScreen(r.Location, Drawing.Point.Empty, r.Size)
            ' Any pixel with brightness below 0.3 counts as header text.
            Return Enumerable.Range(0, r.Width).Any(Function(x) Enumerable.Range(0, r.Height).Any(Function(y) Bild.GetPixel(x, y).GetBrightness() < 0.3))
        End Using
    End Function

    ''' <summary>Each panel, shown by its ribbon button, deletes its selected row after asking.</summary>
    <Theory>
    <InlineData("cmdFahrzeugBasisdaten", "Termine (FahrzeugID, Terminart, Ort, Datum, Zeit, Erledigt) Values (1, 'Service', 'Garage', '01.01.2030', '10:00', 0)", "lvTermine", "cmdDeleteTermin")>
    <InlineData("cmdKontakte", "Kontakte (FahrzeugID, Vorname, Nachname, Aktiv) Values (1, 'Anna', 'Muster', -1)", "lvKontakte", "cmdDeleteKontakt")>
    <InlineData("cmdFahrtenbuch", "Fahrtenbuch (FahrzeugID, Laufnummer, Art) Values (1, 1, 'Privat')", "LVFahrtenbuch", "cmdDeleteFahrtenbuchItem")>
    <InlineData("cmdTanken", "Tankdaten (FahrzeugID, Nr, DatumZeit, Liter) Values (1, 1, '{heute} 10:00', 40)", "lvTankdaten", "cmdDeleteTankItem")>
    <InlineData("cmdKosten", "Übrigekosten (FahrzeugID, Nr, Datum, Kostenart, Kosten) Values (1, 1, '{heute}', 'Vignette', 40)", "lvÜbrigeKosten", "cmdDeleteÜbrigeKosten")>
    <InlineData("cmdSchlüssel", "Schlüssel (FahrzeugID, Fahrer, Anzahl, Nr) Values (1, 'Anna', 1, 'A1')", "lvSchlüssel", "cmdSchlüsselDelete")>
    <InlineData("cmdReifen", "Reifen (FahrzeugID, Hersteller, Eingebaut, Ausgebaut) Values (1, 'Pirelli', -1, 0)", "lvReifen", "cmdDeleteReifen")>
    <InlineData("cmdReparaturen", "Reparaturen (FahrzeugID, Nr, Datum, Kosten) Values (1, 1, '{heute}', 100)", "lvReparaturen", "cmdRepDelete")>
    <InlineData("cmdSchäden", "Schäden (FahrzeugID, Nr, Datum, Ort) Values (1, 1, '{heute}', 'Parkplatz')", "lvSchäden", "cmdSchadenDelete")>
    Public Sub EachPanelDeletesItsSelectedRow(ByVal Bereich As String, ByVal Zeile As String, ByVal Liste As String, ByVal Knopf As String)
        NeueDb("VW;Golf;ZH 1")
        ' {heute} becomes today as yyyy-MM-dd, the date format these rows use here.
        Sql("Insert Into " & Zeile.Replace("{heute}", Date.Today.ToString("yyyy-MM-dd")))
        Starte()

        Teil(Of RibbonButton)(Bereich).PerformClick()
        Dim lv As ListView = Teil(Of ListView)(Liste)
        Assert.True(lv.Visible)
        lv.Items(0).Selected = True
        ' The delete asks first; Modal answers Yes.
        Modal(Sub() Teil(Of Button)(Knopf).PerformClick())
        ' The table name is the first word of the insert text, e.g. "Termine".
        Assert.Equal(0L, Sql("Select Count(*) From " & Zeile.Split(" "c)(0)))
    End Sub

    ''' <summary>Each panel's add opens its dialog for the vehicle selected.</summary>
    <Theory>
    <InlineData("cmdFahrtenbuch", "cmdAddFahrt", "frmFahrten")>
    <InlineData("cmdTanken", "cmdAddTankDaten", "frmTankdatenDetails")>
    <InlineData("cmdKosten", "cmdAddKosten", "frmÜbrigeKostenDetails")>
    <InlineData("cmdSchlüssel", "cmdSchlüsselAdd", "frmSchlüssel")>
    <InlineData("cmdReifen", "cmdAddReifen", "frmReifenDetails")>
    <InlineData("cmdReparaturen", "cmdRepAddNew", "frmReparaturen")>
    <InlineData("cmdSchäden", "cmdSchadenAdd", "frmSchadenDetails")>
    Public Sub EachPanelAddsThroughItsDialogForTheSelectedVehicle(ByVal Bereich As String, ByVal Knopf As String, ByVal Dialog As String)
        Dim Geöffnet As New List(Of String)
        NeueDb("VW;Golf;ZH 1", "Opel;Astra;ZH 2")
        Starte()
        ' Vehicle 2 is selected so that the dialog must carry ID 2, not the first vehicle's 1.
        fm.lvFahrzeuge.Items(1).Selected = True

        Teil(Of RibbonButton)(Bereich).PerformClick()
        Modal(Sub() Teil(Of Button)(Knopf).PerformClick(),
              Sub(d) Geöffnet.Add(d.GetType().Name & " " & CallByName(d, "FahrzeugID", CallType.Get)))
        Assert.Equal({Dialog & " 2"}, Geöffnet)
    End Sub
End Class
