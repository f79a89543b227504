Imports System.Drawing
Imports DalroVan

''' <summary>
''' clsMain's lists, lookups, totals and licence state on a fresh database with two vehicles; vehicle 1 is
''' the current row of modMain.BS, so every list must leave out vehicle 2's rows.
''' </summary>
Public Class ClsMainTests
    ''' <summary>
    ''' Path of the fresh database; Sql writes to it and clsMain reads it.
    ''' </summary>
    Private ReadOnly Db As String
    ''' <summary>
    ''' xUnit makes a new test-class instance for each test, so each test starts with a new clsMain
    ''' and its default filters.
    ''' </summary>
    Private ReadOnly Main As New clsMain

    Public Sub New()
        Db = TestDb.Create()
        ' LoadMain off and no data source while frmMain is made, so the form's designer events
        ' find no vehicle to load.
        modMain.LoadMain = False
        modMain.BS.DataSource = Nothing
        ' frmMain is made before BS has a vehicle: its designer code fires the contact filter's event
        Assert.NotNull(DalroVan.My.MyProject.Forms.frmMain)
        ' Both vehicles get fixed IDs so the rows inserted by each test can refer to 1 and 2.
        Sql("Insert Into Fahrzeuge (ID, Hersteller, Baureihe, Kennzeichen, FahrzeugImagePfad) Values (1, 'VW', 'Golf', 'ZH 1', '/fotos/golf.jpg'), (2, 'Audi', 'A4', 'ZH 2', NULL)")
        Dim Fahrzeuge As New DataTable
        Fahrzeuge.Columns.Add("ID", GetType(Long))
        Fahrzeuge.Columns.Add("Kennzeichen", GetType(String))
        Fahrzeuge.Rows.Add(1L, "ZH 1")
        Fahrzeuge.Rows.Add(2L, "ZH 2")
        ' Only ID and Kennzeichen are given; position 0 makes vehicle 1 the current row, and the
        ' checks below show vehicle 2's rows never appear.
        modMain.BS.DataSource = Fahrzeuge
        modMain.BS.Position = 0
    End Sub

    Private Sub Sql(ByVal text As String)
        TestDb.Scalar(Db, text)
    End Sub

    ''' <summary>
    ''' Text of column i of each item, in list order; column 0 is the item's own text, where the
    ''' lists put the ID.
    ''' </summary>
    Private Shared Function Spalte(ByVal lv As ListView, ByVal i As Integer) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(x) x.SubItems(i).Text).ToArray()
    End Function

    ''' <summary>
    ''' A ListView with the given number of untitled columns, matching the width of the list each
    ''' test fills.
    ''' </summary>
    Private Shared Function Liste(ByVal Spalten As Integer) As ListView
        Dim lv As New ListView
        For i As Integer = 1 To Spalten
            lv.Columns.Add("")
        Next
        Return lv
    End Function

    <Fact>
    Public Sub TermineListsTheVehiclesOpenAppointmentsAndCompletedOnesOnRequest()
        ' Erledigt -1 is done and 0 open, so by default only 5 shows; 7 belongs to vehicle 2 and
        ' never does.
        Sql("Insert Into Termine (ID, FahrzeugID, Terminart, Ort, Datum, Zeit, Erledigt) Values (5, 1, 'Service', 'Bern', '01.03.2024', '10:00', 0), (6, 1, 'MFK', 'Thun', '02.03.2024', '11:00', -1), (7, 2, 'Service', 'Biel', '03.03.2024', '12:00', 0)")
        Dim lv As ListView = Liste(5)
        Main.ShowTermine(lv)
        Assert.Equal({"5"}, Spalte(lv, 0))
        Assert.Equal({"Service"}, Spalte(lv, 1))
        Main.bViewTermineErledigt = True
        Main.ShowTermine(lv)
        Assert.Equal({"5", "6"}, Spalte(lv, 0))
        ' With completed ones on, 6 follows 5, and columns 3 and 4 hold its date and time as
        ' stored.
        Assert.Equal({"02.03.2024", "11:00"}, {lv.Items(1).SubItems(3).Text, lv.Items(1).SubItems(4).Text})
    End Sub

    <Fact>
    Public Sub KontakteFollowFrmMainsActiveAndGroupFilters()
        Sql("Insert Into Kontakte (ID, FahrzeugID, Gruppe, Vorname, Nachname, Aktiv) Values (3, 1, 'Werkstatt', 'Anna', 'Aebi', -1), (4, 1, 'Fahrer', 'Beat', 'Brun', 0), (8, 2, 'Werkstatt', 'Carl', 'Cina', -1)")
        Dim fm As frmMain = DalroVan.My.MyProject.Forms.frmMain
        Main.UpdateKontakte(fm.lvKontakte)
        ' Each item's Tag holds the contact's ID.
        Assert.Equal({3L, 4L}, fm.lvKontakte.Items.Cast(Of ListViewItem)().Select(Function(x) CLng(x.Tag)).ToArray())
        Assert.Equal({"Anna", "Beat"}, Spalte(fm.lvKontakte, 5))
        ' Index 2 of the active filter leaves only the inactive contact 4; index 0 shows both
        ' again.
        fm.cmbFilterAktive.SelectedIndex = 2
        Main.UpdateKontakte(fm.lvKontakte)
        Assert.Equal({"Brun"}, Spalte(fm.lvKontakte, 4))
        fm.cmbFilterAktive.SelectedIndex = 0
        fm.cmbKontaktGruppe.Text = "Werkstatt"
        Main.UpdateKontakte(fm.lvKontakte)
        Assert.Equal({"3"}, Spalte(fm.lvKontakte, 0))
        ' frmMain is shared by later tests, so the group filter is emptied again.
        fm.cmbKontaktGruppe.Text = ""
    End Sub

    <Fact>
    Public Sub FahrtenbuchHasNumericLaufnummernAndFiltersByTripType()
        Sql("Insert Into Fahrtenbuch (ID, FahrzeugID, Laufnummer, Von, Bis, Art) Values (10, 1, 1, 'Bern', 'Thun', 'Privat'), (11, 1, 2, 'Thun', 'Bern', 'Geschäftlich'), (12, 2, 3, 'Biel', 'Bern', 'Privat')")
        Dim lv As ListView = Liste(12)
        Main.UpdateFahrtenbuch(lv)
        Assert.Equal({"10", "11"}, Spalte(lv, 0))
        ' Laufnummer comes out as text that parses as a number, and column 3 joins Von and Bis
        ' with " / ".
        Assert.Equal(2, CInt(lv.Items(1).SubItems(1).Text))
        Assert.Equal("Bern / Thun", lv.Items(0).SubItems(3).Text)
        Main.FahrtenArt = "Geschäftlich"
        Main.UpdateFahrtenbuch(lv)
        Assert.Equal({"11"}, Spalte(lv, 0))
    End Sub

    <Fact>
    Public Sub TankdatenListTheDateRangeIncludingItsLastDayFromDatesOrPickerText()
        ' Row 22 at 07:00 on 1 March still falls in a range ending on 1 March, so the last day
        ' counts whole; row 20 at 18:00 on 31 January is outside the first range but inside the
        ' second.
        Sql("Insert Into Tankdaten (ID, FahrzeugID, Nr, DatumZeit, KmStand, Liter) Values (20, 1, 1, '2024-01-31 18:00', 1000, 40), (21, 1, 2, '2024-02-15 08:30', 1500, 30), (22, 1, 3, '2024-03-01 07:00', 2000, 35), (23, 2, 4, '2024-02-10 09:00', 900, 50)")
        Dim lv As ListView = Liste(16)
        Main.UpdateTankdaten(lv, New Date(2024, 2, 1), New Date(2024, 3, 1))
        Assert.Equal({"21", "22"}, Spalte(lv, 0))
        Assert.Equal(2, CInt(lv.Items(0).SubItems(1).Text))
        ' DatumZeit is shown as dd.MM.yyyy HH:mm.
        Assert.Equal("15.02.2024 08:30", lv.Items(0).SubItems(2).Text)
        ' Short-date strings as the pickers give them lead to the same filtering as Dates.
        Main.UpdateTankdaten(lv, New Date(2024, 1, 1).ToShortDateString(), New Date(2024, 1, 31).ToShortDateString())
        Assert.Equal({"20"}, Spalte(lv, 0))
    End Sub

    <Fact>
    Public Sub ViewTankenTotalSumsTheListAndWorksOutConsumptionPer100Km()
        Sql("Insert Into Tankdaten (FahrzeugID, Nr, DatumZeit, KmStand, Liter, Literpreis, Rabatt, Total) Values (1, 1, '2024-01-01 10:00', 1000, 40, 1.8, 0, 72), (1, 2, '2024-01-10 10:00', 1500, 30, 2, 1, 59), (1, 3, '2024-01-20 10:00', 2000, 35, 1.9, 0, 66.5)")
        Dim lv As ListView = Liste(16)
        Main.UpdateTankdaten(lv, New Date(2024, 1, 1), New Date(2024, 1, 31))
        Dim lbl() As Label = {New Label, New Label, New Label, New Label, New Label}
        ' Labels in order: litres, price per litre, rebate, total, consumption per 100 km.
        Main.ViewTankenTotal(lv, lbl(0), lbl(1), lbl(2), lbl(3), lbl(4))
        ' 105 l; (72 + 60 + 66.5) / 105 per litre; the 65 l after the first fill over 1000 km
        Assert.Equal({Format(105, "0.00"), Format(1.89, "0.000"), Format(1, "0.00"), Format(197.5, "0.00"), Format(6.5, "0.00")}, lbl.Select(Function(x) x.Text).ToArray())
    End Sub

    <Fact>
    Public Sub ÜbrigeKostenListTheDateRangeWithTheIdFirstInTheTag()
        ' Row 31 in June is outside the January range and 32 belongs to vehicle 2, so only 30 is
        ' listed, its ISO date shown as 05.01.2024.
        Sql("Insert Into Übrigekosten (ID, FahrzeugID, Nr, Datum, Kostenart, Total) Values (30, 1, 1, '2024-01-05', 'Steuer', 300), (31, 1, 2, '2024-06-05', 'Vignette', 40), (32, 2, 3, '2024-01-06', 'Steuer', 200)")
        Dim lv As ListView = Liste(10)
        Main.UpdateÜbrigeKosten(lv, New Date(2024, 1, 1).ToShortDateString(), New Date(2024, 1, 31).ToShortDateString())
        Assert.Equal({"30"}, Spalte(lv, 0))
        ' The Tag is a semicolon-separated string whose first field is the ID.
        Assert.Equal("30", Split(lv.Items(0).Tag, ";")(0))
        Assert.Equal({"05.01.2024", "Steuer"}, {lv.Items(0).SubItems(2).Text, lv.Items(0).SubItems(3).Text})
    End Sub

    <Fact>
    Public Sub SchlüsselAreNumberedWithTheIdInTheTagAndAdoDatesShownAsDays()
        ' AbgabeAm carries a time, yet column 5 shows only the day, and Verloren 0 is shown as
        ' "Nein".
        Sql("Insert Into Schlüssel (ID, FahrzeugID, Fahrer, Anzahl, AbgabeAm, Verloren) Values (40, 1, 'Anna Aebi', 2, '2024-04-02 09:15:00', 0), (41, 2, 'Carl Cina', 1, '2024-04-03 10:00:00', -1)")
        Dim lv As ListView = Liste(12)
        Main.UpdateSchlüssel(lv)
        Assert.Equal({"40"}, Spalte(lv, 0))
        Assert.Equal("40", Split(lv.Items(0).Tag, ";")(0))
        ' The table has no Nr column here, yet column 1 holds the running number 1.
        Assert.Equal({"1", "Anna Aebi", "02.04.2024", "Nein"}, {lv.Items(0).SubItems(1).Text, lv.Items(0).SubItems(2).Text, lv.Items(0).SubItems(5).Text, lv.Items(0).SubItems(7).Text})
    End Sub

    <Fact>
    Public Sub DashboardTankenListsTheVehiclesFiveLatestRefuellingsLatestFirst()
        ' Six refuellings of vehicle 1 and one of vehicle 2: newest first gives 56, 55, 54, 53,
        ' 51; 50 is the sixth and dropped, and 52 is left out though it shares 53's date.
        Sql("Insert Into Tankdaten (ID, FahrzeugID, DatumZeit, Treibstoffart) Values (50, 1, '2024-01-01 10:00', 'Diesel'), (51, 1, '2024-02-01 10:00', 'Diesel'), (52, 2, '2024-03-01 10:00', 'Benzin'), " &
            "(53, 1, '2024-03-01 10:00', 'Diesel'), (54, 1, '2024-04-01 10:00', 'Diesel'), (55, 1, '2024-05-01 10:00', 'Diesel'), (56, 1, '2024-06-01 10:00', 'Diesel')")
        Dim lv As ListView = Liste(8)
        Main.ShowDashboardTanken(lv)
        Assert.Equal({"56", "55", "54", "53", "51"}, Spalte(lv, 0))
        Assert.Equal("Diesel", lv.Items(0).SubItems(7).Text)
    End Sub

    <Fact>
    Public Sub ReifenListTheVehiclesTyreSetsWithTheIdInColumn0()
        ' Column 20 of the 21 holds the plain-text remarks.
        Sql("Insert Into Reifen (ID, FahrzeugID, EinbauAm, Hersteller, PlainBemerkungen) Values (60, 1, '01.04.2024', 'Pirelli', 'neu'), (61, 2, '01.05.2024', 'Michelin', '')")
        Dim lv As ListView = Liste(21)
        Main.ShowReifen(lv)
        Assert.Equal({"60"}, Spalte(lv, 0))
        Assert.Equal({"01.04.2024", "Pirelli", "neu"}, {lv.Items(0).SubItems(2).Text, lv.Items(0).SubItems(4).Text, lv.Items(0).SubItems(20).Text})
    End Sub

    <Fact>
    Public Sub ReparaturenListTheVehiclesRepairsAndPutTheirSumsInFrmMain()
        ' Only vehicle 1 counts: 100 + 50 = 150, 7.7 + 3.85 = 11.55 and 107.7 + 53.85 = 161.55,
        ' while 72's 999 is left out; the sums land in frmMain's text boxes, so the form's own
        ' list is passed.
        Sql("Insert Into Reparaturen (ID, FahrzeugID, Nr, Datum, Kosten, MwSt, Total) Values (70, 1, 1, '2024-02-01', 100, 7.7, 107.7), (71, 1, 2, '2024-03-01', 50, 3.85, 53.85), (72, 2, 3, '2024-03-02', 999, 0, 999)")
        Dim fm As frmMain = DalroVan.My.MyProject.Forms.frmMain
        Main.ShowReparaturen(fm.lvReparaturen, False, "", "")
        Assert.Equal({"70", "71"}, Spalte(fm.lvReparaturen, 0))
        Assert.Equal({Format(150, "0.00"), Format(11.55, "0.00"), Format(161.55, "0.00")}, {fm.txtRepKosten.Text, fm.txtRepMwSt.Text, fm.txtRepTotal.Text})
    End Sub

    <Fact>
    Public Sub SchädenListTheVehiclesDamagesAndTheSelectedOneFillsTheDetailPanel()
        Sql("Insert Into Schäden (ID, FahrzeugID, Nr, Datum, KmStand, SchadenNr, Betrag, Bemerkungen) Values (80, 1, 1, '2024-05-01', 12000, 'S-1', 800, 'Delle'), (81, 2, 2, '2024-05-02', 5000, 'S-2', 100, '')")
        Dim fm As frmMain = DalroVan.My.MyProject.Forms.frmMain
        Main.ShowSchäden(fm.lvSchäden)
        Assert.Equal({"80"}, Spalte(fm.lvSchäden, 0))
        ' Mono keeps a ListView's selection only once it has a handle, as a shown list has
        fm.lvSchäden.CreateControl()
        Assert.NotEqual(IntPtr.Zero, fm.lvSchäden.Handle)
        fm.lvSchäden.Items(0).Selected = True
        ' Details come from the selected row, with the amount formatted to two decimals.
        Main.ShowSchadenDetails()
        Assert.Equal({"S-1", "12000", Format(800, "0.00"), "Delle"}, {fm.txtSchadenNr.Text, fm.txtSchadenKmStand.Text, fm.txtSchadenBetrag.Text, fm.txtSchadenBemerkungen.Text})
    End Sub

    <Fact>
    Public Sub SchadenMarksAreAllTheVehiclesOnAVehicleChangeElseTheSelectedOne()
        ' Marks at (20,20) and (70,70) for vehicle 1 and (50,50) for vehicle 2, on a white 100 by
        ' 100 sketch.
        Sql("Insert Into Schäden (ID, FahrzeugID, Nr, MarkX, MarkY) Values (90, 1, 1, 20, 20), (91, 1, 2, 70, 70), (92, 2, 3, 50, 50)")
        Dim Skizze As New Bitmap(100, 100)
        Using g As Graphics = Graphics.FromImage(Skizze)
            g.Clear(Color.White)
        End Using
        Dim pic As New PictureBox With {.Image = Skizze}
        Dim lv As ListView = Liste(12)
        Main.ShowSchäden(lv)
        ' A mark counts when any of the pixels x+8 to x+11 on row y has green below 128; white has
        ' 255, so only drawn pixels pass.
        Dim Markiert = Function(x As Integer, y As Integer) Enumerable.Range(x + 8, 4).Any(Function(px) CType(pic.Image, Bitmap).GetPixel(px, y).G < 128)
        ' IsMain on draws all of the vehicle's marks, still none of vehicle 2's.
        modMain.IsMain = True
        Main.ShowSchädenMarkierungen(-10, lv, pic)
        Assert.Equal({True, True, False}, {Markiert(20, 20), Markiert(70, 70), Markiert(50, 50)})
        modMain.IsMain = False
        ' Reading Handle creates it, which lets the selection below hold.
        Assert.NotEqual(IntPtr.Zero, lv.Handle)
        lv.Items(1).Selected = True
        Main.ShowSchädenMarkierungen(-10, lv, pic)
        ' With IsMain off and only row 1 selected, the mark at (70,70) shows and the one at
        ' (20,20) no longer does.
        Assert.Equal({False, True}, {Markiert(20, 20), Markiert(70, 70)})
    End Sub

    <Fact>
    Public Sub RoutenAndTheNameListsShowIdAndNameWhereTheirDialogsReadThem()
        ' These tables have no FahrzeugID, and each call refills the same list, so item 0 always
        ' holds the latest call's row.
        Sql("Insert Into Route (ID, NR, AbOrt, BisOrt, KM) Values (3, 1, 'Bern', 'Thun', 30)")
        Sql("Insert Into ReifenHersteller (ID, Hersteller) Values (4, 'Pirelli')")
        Sql("Insert Into ReifenLagerorte (ID, Lagerorte) Values (5, 'Keller')")
        Sql("Insert Into Anlässe (ID, Anlass) Values (6, 'Kunde')")
        Dim lv As ListView = Liste(6)
        Main.ShowRouten(lv)
        Assert.Equal({"3", "1", "Bern", "Thun"}, Enumerable.Range(0, 4).Select(Function(i) lv.Items(0).SubItems(i).Text).ToArray())
        Main.ShowReifenHersteller(lv)
        Assert.Equal({"4", "Pirelli"}, {lv.Items(0).SubItems(0).Text, lv.Items(0).SubItems(1).Text})
        Main.showReifenLagerorte(lv)
        Assert.Equal({"5", "Keller"}, {lv.Items(0).SubItems(0).Text, lv.Items(0).SubItems(1).Text})
        Main.LoadAnlässeLv(lv)
        Assert.Equal({"6", "Kunde"}, {lv.Items(0).SubItems(0).Text, lv.Items(0).SubItems(1).Text})
    End Sub

    <Fact>
    Public Sub ListsStayEmptyWithoutACurrentVehicle()
        Sql("Insert Into Termine (FahrzeugID, Terminart, Erledigt) Values (1, 'Service', 0)")
        ' No data source means no current vehicle: the list is cleared, even of its old item, and
        ' vehicle 1's appointment is not shown.
        modMain.BS.DataSource = Nothing
        Dim lv As ListView = Liste(5)
        lv.Items.Add("alt")
        Main.ShowTermine(lv)
        Assert.Empty(lv.Items)
    End Sub

    <Fact>
    Public Sub LookupCombosHoldDataRowViewsAfterAnEmptyFirstItem()
        ' The table is emptied first so only the two inserted makers count.
        Sql("Delete From Hersteller")
        Sql("Insert Into Hersteller (ID, Hersteller) Values (7, 'VW'), (8, 'Audi')")
        Sql("Insert Into Baureihe (ID, HerstellerID, Baureihe) Values (1, 7, 'Golf'), (2, 7, 'Polo'), (3, 8, 'A4')")
        Sql("Insert Into Kontakte (ID, FahrzeugID, Vorname, Nachname) Values (3, 1, 'Anna', 'Aebi'), (4, 2, 'Carl', 'Cina')")
        Dim cmb As New ComboBox
        Main.LoadHersteller(cmb)
        ' An empty first row with ID 0, then the makers by name, Audi (8) before VW (7).
        Assert.Equal({0L, 8L, 7L}, cmb.Items.Cast(Of DataRowView)().Select(Function(x) CLng(x.Row.ItemArray(0))).ToArray())
        Assert.Equal("Audi", cmb.GetItemText(cmb.Items(1)))
        ' Only series of maker 7 follow the empty first entry.
        Main.LoadBaureihe(cmb, 7)
        Assert.Equal({"", "Golf", "Polo"}, cmb.Items.Cast(Of Object)().Select(Function(x) cmb.GetItemText(x)).ToArray())
        ' Only vehicle 1's contact is listed, with no empty row in front.
        Main.LoadFahrerCombo(1, cmb)
        Dim Fahrer As DataRowView = Assert.Single(cmb.Items.Cast(Of DataRowView)())
        Assert.Equal({"3", "Anna", "Aebi"}, {Fahrer("id").ToString(), Fahrer("Vorname").ToString(), Fahrer("Nachname").ToString()})
    End Sub

    <Fact>
    Public Sub LoadBildGivesTheStoredPhotoPathOrEmpty()
        Assert.Equal("/fotos/golf.jpg", Main.LoadBild("VW", "ZH 1"))
        ' A NULL photo path gives an empty string.
        Assert.Equal("", Main.LoadBild("Audi", "ZH 2"))
    End Sub

    <Fact>
    Public Sub LizenzUnpaidCountsTheTrialFromTheFirstStart()
        ' With every licence setting empty: unpaid, a full 30-day trial and no key.
        For Each Key As String In {"Key", "Edition", "Zahlung", "Regdatum", "Installationsdatum"}
            SaveSetting("Cars-Management", "Settings", Key, "")
        Next
        Dim Info As clsLizenzInfo = Main.CheckLizenzEdition()
        Assert.Equal({"0", "30", ""}, {CStr(Info.Zahlung), CStr(Info.Testzeit), Info.Key})
        ' Installed 12 days ago leaves 30 - 12 = 18 days; 45 days ago gives 0, not a negative
        ' count.
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.AddDays(-12).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        Assert.Equal(18, Main.CheckLizenzEdition().Testzeit)
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.AddDays(-45).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        Assert.Equal(0, Main.CheckLizenzEdition().Testzeit)
        ' A date moved into the future or one that cannot be read gives no longer trial
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.AddDays(100).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        Assert.Equal(30, Main.CheckLizenzEdition().Testzeit)
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", "bald")
        Assert.Equal(0, Main.CheckLizenzEdition().Testzeit)
    End Sub

    <Fact>
    Public Sub LizenzPaidComesFromTheSettingsOrTheKeysLizenzdatenRow()
        SaveSetting("Cars-Management", "Settings", "Key", "K-1")
        SaveSetting("Cars-Management", "Settings", "Edition", "Professional")
        SaveSetting("Cars-Management", "Settings", "Zahlung", "1")
        SaveSetting("Cars-Management", "Settings", "Regdatum", "01.02.2024")
        Dim Info As clsLizenzInfo = Main.CheckLizenzEdition()
        Assert.Equal({"1", "Professional", "K-1", "01.02.2024"}, {CStr(Info.Zahlung), Info.Edition, Info.Key, Info.RegDatum})
        For Each Key As String In {"Edition", "Zahlung", "Regdatum"}
            SaveSetting("Cars-Management", "Settings", Key, "")
        Next
        ' With the settings emptied, Zahlung 'Ja' in K-1's row gives 1 and its edition and date;
        ' K-2's 'Nein' gives 0.
        Sql("Insert Into Lizenzdaten ([Key], Anz, Edition, Zahlung, Datum) Values ('K-1', 3, 'Enterprise', 'Ja', '03.04.2024'), ('K-2', 1, 'Full', 'Nein', '')")
        Info = New clsMain().CheckLizenzEdition()
        Assert.Equal({"1", "Enterprise", "03.04.2024"}, {CStr(Info.Zahlung), Info.Edition, Info.RegDatum})
        SaveSetting("Cars-Management", "Settings", "Key", "K-2")
        Assert.Equal(0, Main.CheckLizenzEdition().Zahlung)
        ' Settings outlive the test, so the key is emptied again.
        SaveSetting("Cars-Management", "Settings", "Key", "")
    End Sub
End Class
