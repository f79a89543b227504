Imports DalroVan

''' <summary>
''' The detail dialogs that frmMain opens, each through its own Load and Save on a fresh database; the
''' saved rows are read back through the clsMain list that frmMain shows them in.
''' </summary>
Public Class DetailFormsTests
    Implements IDisposable

    ''' <summary>
    ''' The default frmMain instance that the dialogs refresh after a save. NeuesFahrzeug sets it
    ''' and Dispose disposes it.
    ''' </summary>
    Private fm As frmMain

    ''' <summary>
    ''' A fresh database and frmMain (the default instance the dialogs refresh), with vehicle 7 as BS.Current.
    ''' </summary>
    Private Sub NeuesFahrzeug()
        ' The returned path is not kept; tests that need this database reach it again through the
        ' DBPfad setting.
        TestDb.Create()
        ' A trial begun today, so that Save is on
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Today.ToString("yyyy-MM-dd"))
        modMain.LoadMain = False
        ' frmMain's constructor reads the labels into modMain.dict, which must then be empty; BS's
        ' PositionChanged handler makes frmMain when there is none
        modMain.dict.Clear()
        modMain.BS.DataSource = Nothing
        fm = DalroVan.My.MyProject.Forms.frmMain
        ' Labels are read here only when the constructor left dict empty, so they are read once
        ' either way.
        If modMain.dict.Count = 0 Then modSettings.ReadAllLabelText()
        ' The fuel and cost lists show this range
        fm.dtpTankenDatumAb.Value = #1/1/2000#
        fm.dtpTankenDatumBis.Value = #12/31/2099#
        ' The start and end pickers get the same wide range as the fuel pickers, so rows of any
        ' test day appear in the lists that Zeile reads.
        fm.dtpStartDatum.Value = #1/1/2000#
        fm.dtpBisDatum.Value = #12/31/2099#
        ' A one-row vehicle table is bound last, which makes the row with ID 7 BS.Current; every
        ' test uses 7 as its FahrzeugID.
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Long))
        dt.Columns.Add("Kennzeichen")
        dt.Rows.Add(7L, "ZH 1")
        modMain.BS.DataSource = dt
    End Sub

    ''' <summary>
    ''' frmMain is disposed here rather than by the finalizer. The next frmMain is made as at a start: no
    ''' vehicle bound, no labels read, the licence settings of a fresh start.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The vehicle table is unbound before fm goes, so the next frmMain starts with no vehicle
        ' bound.
        modMain.BS.DataSource = Nothing
        If fm IsNot Nothing AndAlso Not fm.IsDisposed Then fm.Dispose()
        modMain.dict.Clear()
        ' Each key is deleted only when it holds a value. The trial start and the payment flag
        ' together decide whether Save is enabled, as SaveIsOffWhenTheTrialIsOverAndNothingIsPaid
        ' shows.
        For Each Key As String In {"Installationsdatum", "Zahlung"}
            If GetSetting("Cars-Management", "Settings", Key) <> "" Then DeleteSetting("Cars-Management", "Settings", Key)
        Next
    End Sub

    ''' <summary>
    ''' Joins with | the texts of the requested subitems of the list's first row. For example,
    ''' subitems 3 and 9 holding R-17 and Bremsen give R-17|Bremsen. An empty list throws
    ''' ArgumentOutOfRangeException, and no call asks for subitem 0.
    ''' </summary>
    Private Shared Function Zeile(ByVal lv As ListView, ByVal ParamArray Spalten() As Integer) As String
        Return String.Join("|", Spalten.Select(Function(i) lv.Items(0).SubItems(i).Text))
    End Function

    ''' <summary>
    ''' Shows the dialog modally, as frmMain shows its default instance, runs Aktion in it and closes it; a
    ''' message box gets OK or Yes, an input box Eingabe. What the dialog or Aktion throws is thrown here.
    ''' </summary>
    Private Shared Sub Dialog(ByVal f As Form, ByVal Aktion As Action, Optional ByVal Eingabe As String = "")
        ' Fehler carries an exception raised on the UI thread during the modal loop out to the
        ' caller, which rethrows it once the dialog has closed.
        Dim Fehler As Exception = Nothing
        ' On such an exception the handler keeps it and closes f, so ShowDialog returns instead of
        ' leaving the test hanging.
        Dim Abbruch As Threading.ThreadExceptionEventHandler = Sub(s, e)
                                                                     Fehler = e.Exception
                                                                     f.Close()
                                                                 End Sub
        AddHandler Application.ThreadException, Abbruch
        ' Both timers tick every 100 ms inside ShowDialog's loop. OK keeps answering the boxes
        ' that the dialog or Aktion opens, and Start runs Aktion once.
        Using OK As New Timer With {.Interval = 100}, Start As New Timer With {.Interval = 100}
            AddHandler OK.Tick, Sub()
                                    For Each m As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        ' Only forms other than f that are shown modally get
                                        ' answered; f itself and modeless forms are skipped.
                                        If m Is f OrElse Not m.Modal Then Continue For
                                        For Each t As TextBox In m.Controls.OfType(Of TextBox)()
                                            ' Every text box first gets Eingabe, so an input box
                                            ' answers with that text, or with the empty default.
                                            t.Text = Eingabe
                                        Next
                                        ' The first button captioned OK or Yes is clicked. A box
                                        ' with neither stays open and is tried again on each later
                                        ' tick.
                                        m.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK" OrElse b.Text = "Yes")?.PerformClick()
                                    Next
                                End Sub
            AddHandler Start.Tick, Sub()
                                       ' Start stops itself before Aktion runs, because a modal
                                       ' box opened by Aktion runs its own loop, in which Start
                                       ' could otherwise tick again.
                                       Start.Stop()
                                       ' Aktion is skipped once an exception has been recorded. f
                                       ' is closed either way, and that ends ShowDialog.
                                       If Fehler Is Nothing Then Aktion()
                                       f.Close()
                                   End Sub
            OK.Start()
            Start.Start()
            f.ShowDialog()
        End Using
        ' The handler is removed before the rethrow, so later exceptions no longer reach this
        ' dialog's lambda.
        RemoveHandler Application.ThreadException, Abbruch
        If Fehler IsNot Nothing Then Throw Fehler
    End Sub

    <Fact>
    Public Sub TerminIsAddedAndEditedAndItsIdHandedToFrmMain()
        NeuesFahrzeug()
        Dim f As New frmTermine With {.FahrzeugID = 7, .Sprache = 1}
        MainCLS.LoadTerminart(f.cmbTerminart)
        f.Show()
        f.cmbTerminart.Text = "Service"
        f.txtOrt.Text = "Garage Muster"
        f.dtpDatum.Value = #3/12/2024#
        f.dtpZeit.Value = #3/12/2024 9:05:00 AM#
        ' Saving a new appointment is expected to refresh fm.lvTermine and leave the new row's ID,
        ' its first column, in fm.TerminID.
        f.cmdSpeichern.PerformClick()
        Assert.Equal("Service|Garage Muster|12.03.2024|09:05", Zeile(fm.lvTermine, 1, 2, 3, 4))
        Dim ID As Long = CLng(fm.lvTermine.Items(0).Text)
        Assert.Equal(ID, fm.TerminID)

        ' TerminID is cleared so that the later equality proves the edit's Save wrote the ID
        ' again, not that it was left over from the first save.
        fm.TerminID = 0
        ' With IfLoadSelectedAppointment and bUpdate, the row with TerminID is opened; reading
        ' back the place proves it was loaded before the time changes to 14:30.
        f = New frmTermine With {.TerminID = ID, .FahrzeugID = 7, .IfLoadSelectedAppointment = True, .bUpdate = True, .Sprache = 1}
        f.Show()
        Assert.Equal("Garage Muster", f.txtOrt.Text)
        f.dtpZeit.Value = #3/12/2024 2:30:00 PM#
        f.cmdSpeichern.PerformClick()
        Assert.Equal("Service|Garage Muster|12.03.2024|14:30", Zeile(fm.lvTermine, 1, 2, 3, 4))
        Assert.Equal(ID, fm.TerminID)
    End Sub

    <Fact>
    Public Sub TankdatenAreAddedAndEditedInTheFuelList()
        NeuesFahrzeug()
        Dim f As New frmTankdatenDetails With {.FahrzeugID = 7, .Kennzeichen = "ZH 1", .bUpdate = False}
        f.Show()
        f.dtpDatumZeit.Value = #3/5/2024 2:30:00 PM#
        f.txtKmStand.Text = "12000"
        f.txtLiter.Text = "45.5"
        f.txtLiterpreis.Text = "1.899"
        f.txtTotal.Text = "86.40"
        f.chkMwStBeleg.Checked = True
        f.txtTankstelle.Text = "Tankstelle A"
        f.cmdSpeichern.PerformClick()
        ' 45.5 litres shows as 45.50 and the total as 86.40, the price keeps three places as
        ' 1.899, the empty discount column stays blank and the checked receipt shows Ja.
        Assert.Equal("1|05.03.2024 14:30|12000|45.50|1.899||86.40|Ja|Tankstelle A", Zeile(fm.lvTankdaten, 1, 2, 3, 4, 5, 6, 7, 8, 9))

        ' The first column's ID reopens the same entry with bUpdate True; Kennzeichen is not set
        ' this time.
        f = New frmTankdatenDetails With {.FahrzeugID = 7, .bUpdate = True, .TankenID = CLng(fm.lvTankdaten.Items(0).Text)}
        f.Show()
        ' The box shows 45.5 unpadded, unlike the list's 45.50.
        Assert.Equal("45.5", f.txtLiter.Text)
        f.txtLiter.Text = "50"
        f.txtRabatt.Text = "2"
        f.cmdSpeichern.PerformClick()
        ' One item after the second Save means the update changed the row instead of adding one.
        ' Litres 50 then show as 50.00 and discount 2 as 2.00.
        Assert.Equal(1, fm.lvTankdaten.Items.Count)
        Assert.Equal("1|05.03.2024 14:30|50.00|2.00|Tankstelle A", Zeile(fm.lvTankdaten, 1, 2, 4, 6, 9))
    End Sub

    <Fact>
    Public Sub ANumberBoxRefusesTextAndTheRowIsSavedWithoutIt()
        NeuesFahrzeug()
        Dim f As New frmTankdatenDetails With {.FahrzeugID = 7, .bUpdate = False}
        f.Show()
        ' The number box is expected to drop letters at once, so it ends up empty.
        f.txtLiter.Text = "viel"
        Assert.Equal("", f.txtLiter.Text)
        f.cmdSpeichern.PerformClick()
        ' Column 4, the litres, is empty, so the row was saved without a litres value.
        Assert.Equal("", fm.lvTankdaten.Items(0).SubItems(4).Text)
    End Sub

    <Fact>
    Public Sub SaveIsOffWhenTheTrialIsOverAndNothingIsPaid()
        NeuesFahrzeug()
        ' A trial started 31 days ago, with Zahlung 0, is expected to disable Save as soon as the
        ' form is shown.
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Today.AddDays(-31).ToString("yyyy-MM-dd"))
        SaveSetting("Cars-Management", "Settings", "Zahlung", "0")
        Dim f As New frmÜbrigeKostenDetails With {.FahrzeugID = 7, .bUpdate = False}
        f.Show()
        Assert.False(f.cmdSpeichern.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub ÜbrigeKostenAreAddedAndEditedInTheCostList()
        NeuesFahrzeug()
        Dim f As New frmÜbrigeKostenDetails With {.FahrzeugID = 7, .Kennzeichen = "ZH 1", .bUpdate = False}
        f.Show()
        f.dtpDatum.Value = #4/1/2024#
        f.cmbKostenart.Text = "Versicherung"
        f.txtKosten.Text = "800"
        f.txtMwSt.Text = "61.6"
        f.txtTotal.Text = "861.6"
        f.cmbIntervall.Text = "jährlich"
        f.dtpIntervallBis.Value = #3/31/2025#
        f.dtpIntervallBis.Checked = True
        f.cmdSpeichern.PerformClick()
        ' 800 and 61.6 show as 800.00 and 61.60 and 861.6 as 861.60, and the checked interval end
        ' appears in column 8.
        Assert.Equal("1|01.04.2024|Versicherung|800.00|61.60|861.60|jährlich|31.03.2025", Zeile(fm.lvÜbrigeKosten, 1, 2, 3, 4, 5, 6, 7, 8))

        ' In this list the ID is the first semicolon-separated field of the item's Tag, not its
        ' first column as in the other lists.
        f = New frmÜbrigeKostenDetails With {.FahrzeugID = 7, .bUpdate = True, .ÜbrigeKostenID = CLng(Split(fm.lvÜbrigeKosten.Items(0).Tag, ";")(0))}
        f.Show()
        Assert.Equal("Versicherung", f.cmbKostenart.Text)
        ' Unchecking the interval end is expected to clear it, leaving column 8 empty beside the
        ' new remark in column 9.
        f.dtpIntervallBis.Checked = False
        f.txtBemerkungen.Text = "gekündigt"
        f.cmdSpeichern.PerformClick()
        Assert.Equal(1, fm.lvÜbrigeKosten.Items.Count)
        Assert.Equal("Versicherung||gekündigt", Zeile(fm.lvÜbrigeKosten, 3, 8, 9))
    End Sub

    <Fact>
    Public Sub ReparaturIsAddedAndEditedWithItsDocuments()
        NeuesFahrzeug()
        ' The two document paths are never created on disk; the test checks only that the paths
        ' are saved and loaded back.
        Dim Dokument1 As String = IO.Path.Combine(IO.Path.GetTempPath(), "Rechnung.pdf")
        Dim Dokument2 As String = IO.Path.Combine(IO.Path.GetTempPath(), "Offerte.pdf")
        Dim f As New frmReparaturen With {.FahrzeugID = 7, .bUpdate = False}
        f.Show()
        f.dtpDatum.Value = #6/10/2024#
        f.txtBeleg.Text = "R-17"
        f.txtKosten.Text = "300"
        f.txtMwSt.Text = "23.1"
        f.txtTotal.Text = "323.1"
        f.txtGarage.Text = "Garage Muster"
        f.lstDokumente.Items.Add(Dokument1)
        f.lstDokumente.Items.Add(Dokument2)
        f.cmdSpeichern.PerformClick()
        Assert.Equal("1|10.06.2024|R-17|300.00|23.10|323.10|Garage Muster", Zeile(fm.lvReparaturen, 1, 2, 3, 5, 6, 7, 8))
        ' txtRepTotal is expected to hold the sum of the listed repair totals, here the single
        ' 323.10.
        Assert.Equal("323.10", fm.txtRepTotal.Text)

        f = New frmReparaturen With {.FahrzeugID = 7, .bUpdate = True, .ReparaturID = CLng(fm.lvReparaturen.Items(0).SubItems(0).Text)}
        f.Show()
        ' On reopening, both paths are expected back in the order they were added.
        Assert.Equal({Dokument1, Dokument2}, f.lstDokumente.Items.Cast(Of String)().ToArray())
        f.lstDokumente.SelectedIndex = 0
        ' Deleting the selected first path and saving must leave only the second one when the
        ' repair is opened a third time.
        f.cmdDokumentDelete.PerformClick()
        f.txtBezeichnung.Text = "Bremsen"
        f.cmdSpeichern.PerformClick()
        Assert.Equal("R-17|Bremsen", Zeile(fm.lvReparaturen, 3, 9))

        f = New frmReparaturen With {.FahrzeugID = 7, .bUpdate = True, .ReparaturID = CLng(fm.lvReparaturen.Items(0).SubItems(0).Text)}
        f.Show()
        Assert.Equal({Dokument2}, f.lstDokumente.Items.Cast(Of String)().ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub SchadenIsAddedAndEditedInTheDamageList()
        NeuesFahrzeug()
        ' A contact for vehicle 7 is inserted straight into the database named by DBPfad, so the
        ' driver list has one entry to pick at index 0.
        TestDb.Scalar(GetSetting("Cars-Management", "Settings", "DBPfad"), "Insert Into Kontakte (FahrzeugID, Vorname, Nachname) Values (7, 'Anna', 'Muster')")
        Dim f As New frmSchadenDetails With {.FahrzeugID = 7, .bUpdate = False}
        f.Show()
        f.dtpDatum.Value = #7/2/2024#
        f.dtpZeit.Value = #7/2/2024 4:15:00 PM#
        f.txtOrt.Text = "Parkplatz"
        f.cmbFahrer.SelectedIndex = 0
        f.txtSchadenNr.Text = "S-1"
        f.txtBetrag.Text = "1200"
        f.cmdSpeichern.PerformClick()
        ' 4:15 PM shows as 16:15 and 1200 as 1200.00, the driver as first and last name, and an
        ' unrepaired damage as Nein with an empty repair date in column 10.
        Assert.Equal("1|02.07.2024|16:15|Parkplatz|Anna Muster|S-1|1200.00|Nein|", Zeile(fm.lvSchäden, 1, 2, 3, 4, 5, 7, 8, 9, 10))

        f = New frmSchadenDetails With {.FahrzeugID = 7, .bUpdate = True, .SchadenID = CLng(fm.lvSchäden.Items(0).SubItems(0).Text)}
        f.Show()
        ' On reopening, the driver list is expected to show the saved driver again.
        Assert.Equal("Anna Muster", f.cmbFahrer.Text)
        f.chkBehoben.Checked = True
        f.dtpBehobenAm.Value = #7/20/2024#
        f.dtpBehobenAm.Checked = True
        f.cmdSpeichern.PerformClick()
        Assert.Equal(1, fm.lvSchäden.Items.Count)
        ' The single row now shows Ja and the repair date, so the update changed the row instead
        ' of adding one.
        Assert.Equal("S-1|Ja|20.07.2024", Zeile(fm.lvSchäden, 7, 9, 10))
    End Sub

    <Fact>
    Public Sub SchlüsselOpensForEditingWithItsDatesAndANewOneStartsEmpty()
        NeuesFahrzeug()
        TestDb.Scalar(GetSetting("Cars-Management", "Settings", "DBPfad"), "Insert Into Kontakte (FahrzeugID, Vorname, Nachname) Values (7, 'Anna', 'Muster')")
        ' frmSchlüssel is used as its default instance and shown through Dialog. The same instance
        ' is reopened each time with new bUpdate and SchlüsselID.
        Dim f As frmSchlüssel = DalroVan.My.MyProject.Forms.frmSchlüssel
        f.FahrzeugID = 7
        f.bUpdate = False
        Dialog(f, Sub()
                      f.cmbFahrer.SelectedIndex = 0
                      f.txtNr.Text = "K-1"
                      f.txtAnzahl.Value = 3
                      f.dtpAbgabeAm.Value = #3/1/2024 8:00:00 AM#
                      f.chkbVerloren.Checked = True
                      ' The loss picker gets focus before its value is set, so whatever it takes
                      ' on focus is overwritten by the value set next.
                      f.dtpVerlorenAm.Focus()
                      f.dtpVerlorenAm.Value = #5/2/2024 10:30:00 AM#
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        Dim Daten() As String = Nothing
        f.bUpdate = True
        ' Edit mode uses the ID in the first list item's text.
        f.SchlüsselID = CLng(fm.lvSchlüssel.Items(0).Text)
        Dialog(f, Sub()
                      Daten = {f.cmbFahrer.Text, f.dtpAbgabeAm.Text, f.dtpRückgabeAm.Text, f.dtpVerlorenAm.Text}
                      f.txtNr.Text = "K-2"
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        ' Set dates read back as day.month.year hours:minutes, while the unset return date reads
        ' back as a single space.
        Assert.Equal({"Anna Muster", "01.03.2024 08:00", " ", "02.05.2024 10:30"}, Daten)
        ' In the list the unset return date is an empty column, the loss shows Ja, and K-2
        ' replaced K-1 in the same row.
        Assert.Equal("Anna Muster|3|K-2|01.03.2024||Ja|02.05.2024", Zeile(fm.lvSchlüssel, 2, 3, 4, 5, 6, 7, 8))

        f.bUpdate = False
        Dialog(f, Sub() Daten = {f.cmbFahrer.Text, f.txtAnzahl.Text, f.txtNr.Text, f.chkbVerloren.Checked.ToString(), f.dtpVerlorenAm.Text})
        ' Opened again as new, every field is expected at its empty default: no driver, count 1,
        ' no number, loss unchecked and a blank loss date.
        Assert.Equal({"", "1", "", "False", " "}, Daten)

        ' With no driver chosen the list paints its empty box; under a month-first culture a focused blank
        ' picker takes today.
        Dim Kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Dialog(f, Sub()
                          Using g As Drawing.Graphics = f.CreateGraphics()
                              ' Index -1 is the draw call for no item, the case with no driver
                              ' chosen; it must not throw.
                              CalendarTests.Raise(f.cmbFahrer, "OnDrawItem", New DrawItemEventArgs(g, f.Font, f.cmbFahrer.ClientRectangle, -1, DrawItemState.None))
                          End Using
                          f.dtpVerlorenAm.Focus()
                          Daten = {f.dtpVerlorenAm.Value.ToString("yyyy-MM-dd")}
                      End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
        ' Under en-US the blank, focused loss picker is expected to hold today's date.
        Assert.Equal({Today.ToString("yyyy-MM-dd")}, Daten)
    End Sub

    <Fact>
    Public Sub FahrtIsAddedWithItsVehiclesLastKmAndItsChangeSavedToIt()
        NeuesFahrzeug()
        Dim Db As String = GetSetting("Cars-Management", "Settings", "DBPfad")
        ' A second logbook row for vehicle 8, with more km, means the last-km lookup must return
        ' 12000 for vehicle 7 rather than the larger value.
        TestDb.Scalar(Db, "Insert Into Fahrtenbuch (FahrzeugID, Laufnummer, TotalKM) Values (7, 1, '12000'), (8, 2, '50000')")
        Dim f As frmFahrten = DalroVan.My.MyProject.Forms.frmFahrten
        f.FahrzeugID = 7
        f.Kennzeichen = "ZH 1"
        f.bUpdate = False
        ' The same KeyPressEventArgs is kept so that Handled can be checked after the dialog
        ' closes.
        Dim Taste As New KeyPressEventArgs("x"c)
        Dim Daten() As String = Nothing
        Dialog(f, Sub()
                      f.cmdInputLastKM.PerformClick()
                      f.txtGefKM.Text = "35"
                      Daten = {f.txtBeiAbfahrt.Text, f.cmdAddKm.Enabled.ToString()}
                      ' A letter is refused and empties the box, which turns the adding off
                      CalendarTests.Raise(f.txtBeiAbfahrt, "OnKeyPress", Taste)
                      Daten = Daten.Concat({f.txtBeiAbfahrt.Text, f.cmdAddKm.Enabled.ToString()}).ToArray()
                      ' The departure is set again, so adding the 35 driven km gives 12035 as
                      ' TotalKM.
                      f.txtBeiAbfahrt.Text = "12000"
                      f.cmdAddKm.PerformClick()
                      f.cmdSpeichern.PerformClick()
                      f.txtBemerkungen.Text = "Retour"
                      ' This second Save, after the remark change, must update the trip just
                      ' added: vehicle 7 then has its seeded row plus this one, count 2.
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        Assert.Equal({"12000", "True", "", "False"}, Daten)
        Assert.True(Taste.Handled)
        Assert.Equal("2|12000|12035|Retour", TestDb.Scalar(Db, "Select Count(*) || '|' || Max(VonKM) || '|' || Max(TotalKM) || '|' || Max(Bemerkungen) From Fahrtenbuch Where FahrzeugID = 7"))
    End Sub

    <Fact>
    Public Sub AnAnlassIsListedOnceAlsoWhenEnteredAgain()
        NeuesFahrzeug()
        Dim f As frmAnlassliste = DalroVan.My.MyProject.Forms.frmAnlassliste
        Dim Liste() As String = Nothing
        Dialog(f, Sub()
                      ' Both clicks get Kundenbesuch from Dialog's input-box answer, so the same
                      ' Anlass is entered twice.
                      f.cmdAddAnlass.PerformClick()
                      f.cmdAddAnlass.PerformClick()
                      Liste = f.lvAnlässe.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray()
                  End Sub, "Kundenbesuch")
        ' A single entry is expected, so entering the same text again must not add a row.
        Assert.Equal({"Kundenbesuch"}, Liste)
    End Sub

    <Fact>
    Public Sub ARouteAlreadySavedIsSavedAgainWhenConfirmed()
        NeuesFahrzeug()
        Dim Db As String = GetSetting("Cars-Management", "Settings", "DBPfad")
        TestDb.Scalar(Db, "Insert Into Route (NR, AbOrt, BisOrt, KM) Values (1, 'Zürich', 'Bern', 120)")
        Dim f As frmFahrstreckeNew = DalroVan.My.MyProject.Forms.frmFahrstreckeNew
        f.RouteID = 0
        Dialog(f, Sub()
                      f.txtAbOrt.Text = "Zürich"
                      f.txtBisOrt.Text = "Bern"
                      f.txtKilometer.Text = "120"
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        ' The same route was seeded before; two rows mean that confirming the prompt with Yes
        ' saved it once more.
        Assert.Equal(2L, TestDb.Scalar(Db, "Select Count(*) From Route Where AbOrt = 'Zürich' And BisOrt = 'Bern'"))
    End Sub

    <Fact>
    Public Sub ReifenKeepTheirDatesAndEachSetShowsOnlyItsOwnValues()
        NeuesFahrzeug()
        Dim Db As String = GetSetting("Cars-Management", "Settings", "DBPfad")
        Dim f As frmReifenDetails = DalroVan.My.MyProject.Forms.frmReifenDetails
        f.FahrzeugID = 7
        f.bUpdate = False
        Dialog(f, Sub()
                      f.chkEingebaut.Checked = True
                      f.dtpEinbauDatum.Value = #4/1/2024#
                      f.dtpAusbauDatum.Focus()
                      f.dtpAusbauDatum.Value = #10/1/2024#
                      f.txtKmStandAusbau.Text = "30000"
                      f.cmdSpeichern.PerformClick()
                      ' A change saved again goes to the set just added
                      f.txtKmStandAusbau.Text = "31000"
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        Dim Daten() As String = Nothing
        f.bUpdate = False
        Dialog(f, Sub()
                      Daten = {f.chkEingebaut.Checked.ToString(), f.txtKmStandAusbau.Text, f.dtpAusbauDatum.Text}
                      f.cmdSpeichern.PerformClick()
                  End Sub)
        Assert.Equal({"False", "", " "}, Daten)
        ' Set 1 keeps both its dates even though the removal picker was focused before its value
        ' was set.
        Assert.Equal("01.04.2024|01.10.2024", TestDb.Scalar(Db, "Select EinbauAm || '|' || AusbauAm From Reifen Where ID = 1"))

        ' Set 2 was saved without removal date, km or dimensions; its unchanged update takes none of set 1's
        For Each ID As Long In {1, 2}
            f.bUpdate = True
            f.ReifenID = ID
            Dialog(f, Sub()
                          Daten = {f.dtpEinbauDatum.Text, f.dtpAusbauDatum.Text, f.txtKmStandAusbau.Text, f.cmbReifenBreite.Text}
                          f.cmdSpeichern.PerformClick()
                      End Sub)
            ' Set 1 reads back 31000 from its second Save. Set 2 shows today as its fitting date,
            ' a blank removal date and no km, so nothing from set 1 carried over.
            Assert.Equal(If(ID = 1, {"01.04.2024", "01.10.2024", "31000", ""}, {Today.ToString("dd.MM.yyyy"), " ", "", ""}), Daten)
        Next
        ' After set 2's unchanged update, its removal km must still be NULL in the database.
        Assert.Equal(DBNull.Value, TestDb.Scalar(Db, "Select KmStandAusbau From Reifen Where ID = 2"))
    End Sub
End Class
