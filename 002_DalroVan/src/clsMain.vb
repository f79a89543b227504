Public Class clsMain
    Public Property bViewTermineErledigt As Boolean
    Public Property FahrtenArt As String
    ''' <summary>
    ''' Opens modMain.Conn on the database at GetDBPfad. If that fails, Conn stays closed; the callers
    ''' test Conn.State.
    ''' </summary>
    Public Sub OpenConnection()
        Try
            Conn.Open("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & GetDBPfad())
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens modMain.OLEDBConn on the same file. Mono has no OleDb: constructing an OleDbConnection
    ''' there throws and its finalizer then ends the process, so on Mono OLEDBConn stays Nothing.
    ''' </summary>
    Public Sub OpenOLEDBConnection()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Exit Sub
        Try
            OLEDBConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & GetDBPfad())
            OLEDBConn.Open()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The setting DBPfad; without it, db\Fahrzeuge.accdb beside the program.
    ''' </summary>
    Public Function GetDBPfad() As String
        Dim DBPfad As String = GetSetting("Cars-Management", "Settings", "DBPfad", "")
        If DBPfad = "" Then DBPfad = IO.Path.Combine(Application.StartupPath, "db", "Fahrzeuge.accdb")
        Return DBPfad
    End Function
    ''' <summary>
    ''' The stored photo path of the vehicle (Fahrzeuge.FahrzeugImagePfad), "" when it has none.
    ''' </summary>
    Public Function LoadBild(ByVal Hersteller As String, ByVal Kennzeichen As String) As String
        Dim rs As ADODB.Recordset

        LoadBild = ""
        rs = OpenRecordset("Select FahrzeugImagePfad From Fahrzeuge Where Hersteller = ? And Kennzeichen = ?", Hersteller & "", Kennzeichen & "")
        If Not rs.EOF Then LoadBild = rs.Fields("FahrzeugImagePfad").Value & ""
        rs.Close()
    End Function

    ''' <summary>
    ''' The licence state as stored: the settings that frmRegistration (Key) and modMain.getRegKeyEdition
    ''' (Edition, Zahlung, Regdatum) write, and where a setting is empty the Lizenzdaten row of the key.
    ''' Testzeit is the days left of the 30-day trial counted from the setting Installationsdatum
    ''' (yyyy-MM-dd, written on the first start); before that date is set the trial has not started (30).
    ''' A date that cannot be read counts as expired, and a date in the future gives no more than 30 days.
    ''' </summary>
    Public Function CheckLizenzEdition() As clsLizenzInfo
        Dim Info As New clsLizenzInfo, rs As ADODB.Recordset
        Dim Zahlung As String, Installationsdatum As String, Datum As Date

        Info.Key = GetSetting("Cars-Management", "Settings", "Key", "")
        Info.Edition = GetSetting("Cars-Management", "Settings", "Edition", "")
        Info.RegDatum = GetSetting("Cars-Management", "Settings", "Regdatum", "")
        Zahlung = GetSetting("Cars-Management", "Settings", "Zahlung", "")

        If Info.Key <> "" And Conn.State <> 0 And (Info.Edition = "" Or Zahlung = "" Or Info.RegDatum = "") Then
            rs = OpenRecordset("Select * From Lizenzdaten Where Key = ?", Info.Key)
            If Not rs.EOF Then
                If Info.Edition = "" Then Info.Edition = rs.Fields("Edition").Value & ""
                If Info.RegDatum = "" Then Info.RegDatum = rs.Fields("Datum").Value & ""
                ' Lizenzdaten keeps Zahlung as 'Ja'/'Nein'
                If Zahlung = "" Then Zahlung = IIf(rs.Fields("Zahlung").Value & "" = "Ja", "1", "0")
            End If
            rs.Close()
        End If
        Info.Zahlung = IIf(IsNumeric(Zahlung), Val(Zahlung), 0)

        Installationsdatum = GetSetting("Cars-Management", "Settings", "Installationsdatum", "")
        If Installationsdatum = "" Then
            Info.Testzeit = 30
        ElseIf Date.TryParseExact(Installationsdatum, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Datum) Then
            Info.Testzeit = Math.Max(0, Math.Min(30, 30 - CInt((Date.Today - Datum).TotalDays)))
        Else
            Info.Testzeit = 0
        End If

        Return Info
    End Function

#Region "Lookups"

    ''' <summary>
    ''' Items are DataRowViews; Row.ItemArray(0) is the manufacturer ID (frmMain.cmbHersteller_SelectedIndexChanged).
    ''' </summary>
    Public Sub LoadHersteller(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Hersteller From Hersteller Order By Hersteller"), True, "ID", "Hersteller")
    End Sub

    ''' <summary>
    ''' The series of one manufacturer; HerstellerID 0 (none chosen) lists all.
    ''' </summary>
    Public Sub LoadBaureihe(ByVal cmb As ComboBox, ByVal HerstellerID As Long)
        If HerstellerID = 0 Then
            FillCombo(cmb, OpenRecordset("Select ID, Baureihe From Baureihe Order By Baureihe"), True, "ID", "Baureihe")
        Else
            FillCombo(cmb, OpenRecordset("Select ID, Baureihe From Baureihe Where HerstellerID = ? Order By Baureihe", HerstellerID), True, "ID", "Baureihe")
        End If
    End Sub

    Public Sub LoadKlasse(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Klasse From Klasse Order By Klasse"), True, "ID", "Klasse")
    End Sub

    Public Sub LoadTreibstoff(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Treibstoff From Treibstoff Order By Treibstoff"), True, "ID", "Treibstoff")
    End Sub

    Public Sub LoadAufbau(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Aufbau From Aufbau Order By Aufbau"), True, "ID", "Aufbau")
    End Sub

    Public Sub LoadZulassungsart(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Zulassungsart From Zulassungsart Order By Zulassungsart"), True, "ID", "Zulassungsart")
    End Sub

    Public Sub LoadGruppen(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Gruppe From Gruppen Order By Gruppe"), True, "ID", "Gruppe")
    End Sub

    Public Sub LoadLänder(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Land From Länder Order By Land"), True, "ID", "Land")
    End Sub

    Public Sub LoadTerminart(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Terminart From Terminart Order By Terminart"), True, "ID", "Terminart")
    End Sub

    Public Sub LoadFahrtenArten(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, FahrtenArt From FahrtenArten Order By FahrtenArt"), True, "ID", "FahrtenArt")
    End Sub

    Public Sub LoadAnlässeCMB(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Anlass From Anlässe Order By Anlass"), True, "ID", "Anlass")
    End Sub

    Public Sub Load_CMB_Reifenhersteller(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Hersteller From ReifenHersteller Order By Hersteller"), True, "ID", "Hersteller")
    End Sub

    Public Sub Load_CMB_ReifenLagerorte(ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID, Lagerorte From ReifenLagerorte Order By Lagerorte"), True, "ID", "Lagerorte")
    End Sub

    ''' <summary>
    ''' The drivers are the vehicle's contacts: DataRowViews with the columns id, Vorname and Nachname,
    ''' which frmFahrten and frmSchlüssel draw and copy into the combo text.
    ''' </summary>
    Public Sub LoadFahrerCombo(ByVal FahrzeugID As Long, ByVal cmb As ComboBox)
        FillCombo(cmb, OpenRecordset("Select ID As id, Vorname, Nachname From Kontakte Where FahrzeugID = ? Order By Nachname, Vorname", FahrzeugID), False, "id", "Vorname", "Nachname")
    End Sub

#End Region

#Region "Lists"

    ''' <summary>
    ''' The appointments of the current vehicle: ID, Terminart, Ort, Datum, Zeit; the item text is the ID.
    ''' Completed ones only while bViewTermineErledigt is set.
    ''' </summary>
    Public Sub ShowTermine(ByVal lv As ListView)
        Dim rs As ADODB.Recordset, strSQL As String

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        strSQL = "Select * From Termine Where FahrzeugID = ?"
        If Not bViewTermineErledigt Then strSQL &= " And (Erledigt = 0 Or Erledigt Is Null)"
        rs = OpenRecordset(strSQL & " Order By ID", AktuellesFahrzeug())
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Terminart").Value, rs.Fields("Ort").Value, rs.Fields("Datum").Value, rs.Fields("Zeit").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The contacts of the current vehicle, filtered by frmMain's cmbFilterAktive (0 all, 1 active,
    ''' 2 inactive) and cmbKontaktGruppe (empty: all groups). Tag = Kontakt ID.
    ''' </summary>
    Public Sub UpdateKontakte(ByVal lv As ListView)
        Dim rs As ADODB.Recordset, strSQL As String, fm As frmMain

        ' No vehicle while frmMain is being made (its designer code fires the filter's change event),
        ' so the default instance is only reached below
        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub
        fm = frmMain

        strSQL = "Select * From Kontakte Where FahrzeugID = ?"
        Select Case fm.cmbFilterAktive.SelectedIndex
            Case 1 : strSQL &= " And Aktiv <> 0"
            Case 2 : strSQL &= " And (Aktiv = 0 Or Aktiv Is Null)"
        End Select
        If fm.cmbKontaktGruppe.Text = "" Then
            rs = OpenRecordset(strSQL & " Order By Nachname, Vorname", AktuellesFahrzeug())
        Else
            rs = OpenRecordset(strSQL & " And Gruppe = ? Order By Nachname, Vorname", AktuellesFahrzeug(), fm.cmbKontaktGruppe.Text)
        End If
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Gruppe").Value, rs.Fields("Firma").Value, rs.Fields("Anrede").Value,
                    rs.Fields("Nachname").Value, rs.Fields("Vorname").Value, rs.Fields("Strasse").Value, IIf(Val(rs.Fields("PLZ").Value & "") = 0, "", rs.Fields("PLZ").Value),
                    rs.Fields("Ort").Value, rs.Fields("Land").Value, rs.Fields("Freifeld").Value, rs.Fields("Tel1").Value, rs.Fields("Tel2").Value,
                    rs.Fields("Mail").Value, rs.Fields("Homepage").Value, JaNein(rs.Fields("Aktiv").Value))
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The trip log of the current vehicle, only trips of the type FahrtenArt when it is set. Text = ID,
    ''' SubItems(1) = Laufnummer.
    ''' </summary>
    Public Sub UpdateFahrtenbuch(ByVal lv As ListView)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        If FahrtenArt & "" = "" Then
            rs = OpenRecordset("Select * From Fahrtenbuch Where FahrzeugID = ? Order By Laufnummer", AktuellesFahrzeug())
        Else
            rs = OpenRecordset("Select * From Fahrtenbuch Where FahrzeugID = ? And Art = ? Order By Laufnummer", AktuellesFahrzeug(), FahrtenArt)
        End If
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Laufnummer").Value,
                    rs.Fields("Abfahrt").Value & " / " & rs.Fields("Ankunft").Value, rs.Fields("Von").Value & " / " & rs.Fields("Bis").Value,
                    rs.Fields("VonKM").Value & " / " & rs.Fields("TotalKM").Value, rs.Fields("GefKM").Value,
                    rs.Fields("Fahrer").Value & " / " & rs.Fields("Kennzeichen").Value, rs.Fields("Art").Value, rs.Fields("Anlass").Value,
                    rs.Fields("Bemerkungen").Value, rs.Fields("Datum").Value, rs.Fields("Zeit").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The refuellings of the current vehicle from DatumAb to DatumBis (both days included; DatumZeit is
    ''' yyyy-MM-dd HH:mm text, so the range compares as text). Text = ID, SubItems(1) = Nr; the columns
    ''' 3 to 7 (KM-Stand, Liter, Literpreis, Rabatt, Total) are what ViewTankenTotal sums.
    ''' </summary>
    Public Sub UpdateTankdaten(ByVal lv As ListView, ByVal DatumAb As Date, ByVal DatumBis As Date)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Tankdaten Where FahrzeugID = ? And DatumZeit >= ? And DatumZeit < ? Order By DatumZeit",
                           AktuellesFahrzeug(), ISODatum(DatumAb), ISODatum(DatumBis.AddDays(1)))
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Nr").Value, DatumText(rs.Fields("DatumZeit").Value, "dd.MM.yyyy HH:mm"),
                    Zahl(rs.Fields("KmStand").Value, "0"), Zahl(rs.Fields("Liter").Value, "0.00"), Zahl(rs.Fields("Literpreis").Value, "0.000"),
                    Zahl(rs.Fields("Rabatt").Value, "0.00"), Zahl(rs.Fields("Total").Value, "0.00"), JaNein(rs.Fields("MwStBeleg").Value),
                    rs.Fields("Tankstelle").Value, rs.Fields("TankOrt").Value, rs.Fields("Treibstoffart").Value, rs.Fields("Kartennummer").Value,
                    rs.Fields("Bemerkungen").Value, rs.Fields("ErfassDatum").Value, rs.Fields("ErfassZeit").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The other costs of the current vehicle from DatumAb to DatumBis (Datum is yyyy-MM-dd text).
    ''' Text = ID, Tag = "ID;Nr".
    ''' </summary>
    Public Sub UpdateÜbrigeKosten(ByVal lv As ListView, ByVal DatumAb As Date, ByVal DatumBis As Date)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Übrigekosten Where FahrzeugID = ? And Datum >= ? And Datum < ? Order By Datum",
                           AktuellesFahrzeug(), ISODatum(DatumAb), ISODatum(DatumBis.AddDays(1)))
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value & ";" & rs.Fields("Nr").Value, rs.Fields("ID").Value, rs.Fields("Nr").Value,
                    DatumText(rs.Fields("Datum").Value, "dd.MM.yyyy"), rs.Fields("Kostenart").Value, Zahl(rs.Fields("Kosten").Value, "0.00"),
                    Zahl(rs.Fields("MwSt").Value, "0.00"), Zahl(rs.Fields("Total").Value, "0.00"), rs.Fields("Intervall").Value,
                    DatumText(rs.Fields("IntervallBis").Value, "dd.MM.yyyy"), rs.Fields("Bemerkungen").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The keys of the current vehicle. SubItems(0) = ID, SubItems(1) = running number, Tag = "ID;Nr".
    ''' </summary>
    Public Sub UpdateSchlüssel(ByVal lv As ListView)
        Dim rs As ADODB.Recordset, Nr As Integer

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Schlüssel Where FahrzeugID = ? Order By ID", AktuellesFahrzeug())
        Do Until rs.EOF
            Nr += 1
            AddItem(lv, rs.Fields("ID").Value & ";" & Nr, rs.Fields("ID").Value, Nr, rs.Fields("Fahrer").Value, rs.Fields("Anzahl").Value, rs.Fields("Nr").Value,
                    DatumText(rs.Fields("AbgabeAm").Value, "dd.MM.yyyy"), DatumText(rs.Fields("RückgabeAm").Value, "dd.MM.yyyy"),
                    JaNein(rs.Fields("Verloren").Value), DatumText(rs.Fields("VerlorenAm").Value, "dd.MM.yyyy"),
                    JaNein(rs.Fields("NeuerSchlüssel").Value), DatumText(rs.Fields("ErhaltenAm").Value, "dd.MM.yyyy"), rs.Fields("Bemerkungen").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The five latest refuellings of the current vehicle for the dashboard, latest first.
    ''' </summary>
    Public Sub ShowDashboardTanken(ByVal lv As ListView)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Tankdaten Where FahrzeugID = ? Order By DatumZeit Desc", AktuellesFahrzeug())
        Do Until rs.EOF Or lv.Items.Count = 5
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, DatumText(rs.Fields("DatumZeit").Value, "dd.MM.yyyy HH:mm"), Zahl(rs.Fields("KmStand").Value, "0"),
                    Zahl(rs.Fields("Liter").Value, "0.00"), Zahl(rs.Fields("Literpreis").Value, "0.000"), Zahl(rs.Fields("Rabatt").Value, "0.00"),
                    Zahl(rs.Fields("Total").Value, "0.00"), rs.Fields("Treibstoffart").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The tyre sets of the current vehicle. SubItems(0) = ID, SubItems(1) = running number; the remarks
    ''' column shows the plain text.
    ''' </summary>
    Public Sub ShowReifen(ByVal lv As ListView)
        Dim rs As ADODB.Recordset, Nr As Integer

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Reifen Where FahrzeugID = ? Order By ID", AktuellesFahrzeug())
        Do Until rs.EOF
            Nr += 1
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, Nr, DatumText(rs.Fields("EinbauAm").Value, "dd.MM.yyyy"), DatumText(rs.Fields("AusbauAm").Value, "dd.MM.yyyy"),
                    rs.Fields("Hersteller").Value, rs.Fields("Bezeichnung").Value, rs.Fields("Lieferant").Value, rs.Fields("Reifentyp").Value,
                    rs.Fields("Breite").Value, rs.Fields("Höhe").Value, rs.Fields("Zoll").Value, rs.Fields("Alter").Value, rs.Fields("Lagerort").Value,
                    rs.Fields("Laufleistung").Value, rs.Fields("KmStandEinbau").Value, rs.Fields("KmStandAusbau").Value,
                    rs.Fields("DimVL").Value, rs.Fields("DimVR").Value, rs.Fields("DimHL").Value, rs.Fields("DimHR").Value, rs.Fields("PlainBemerkungen").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The repairs of the current vehicle, with their sums in frmMain's txtRepKosten, txtRepMwSt and
    ''' txtRepTotal. With bZeitraum only those from DatumVon to DatumBis. SubItems(0) = ID.
    ''' </summary>
    Public Sub ShowReparaturen(ByVal lv As ListView, ByVal bZeitraum As Boolean, ByVal DatumVon As String, ByVal DatumBis As String)
        Dim rs As ADODB.Recordset, fm As frmMain = frmMain
        Dim Kosten, MwSt, Total As Double

        lv.Items.Clear()
        If AktuellesFahrzeug() <> 0 Then
            If bZeitraum Then
                rs = OpenRecordset("Select * From Reparaturen Where FahrzeugID = ? And Datum >= ? And Datum < ? Order By Datum",
                                   AktuellesFahrzeug(), ISODatum(CDate(DatumVon)), ISODatum(CDate(DatumBis).AddDays(1)))
            Else
                rs = OpenRecordset("Select * From Reparaturen Where FahrzeugID = ? Order By Datum", AktuellesFahrzeug())
            End If
            Do Until rs.EOF
                AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Nr").Value, DatumText(rs.Fields("Datum").Value, "dd.MM.yyyy"),
                        rs.Fields("Beleg").Value, Zahl(rs.Fields("KmStand").Value, "0"), Zahl(rs.Fields("Kosten").Value, "0.00"),
                        Zahl(rs.Fields("MwSt").Value, "0.00"), Zahl(rs.Fields("Total").Value, "0.00"), rs.Fields("Garage").Value, rs.Fields("Bezeichnung").Value)
                Kosten += Val(rs.Fields("Kosten").Value & "")
                MwSt += Val(rs.Fields("MwSt").Value & "")
                Total += Val(rs.Fields("Total").Value & "")
                rs.MoveNext()
            Loop
            rs.Close()
        End If

        fm.txtRepKosten.Text = Format(Kosten, "0.00")
        fm.txtRepMwSt.Text = Format(MwSt, "0.00")
        fm.txtRepTotal.Text = Format(Total, "0.00")
    End Sub

    ''' <summary>
    ''' The damages of the current vehicle. SubItems(0) = ID.
    ''' </summary>
    Public Sub ShowSchäden(ByVal lv As ListView)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        If AktuellesFahrzeug() = 0 Then Exit Sub

        rs = OpenRecordset("Select * From Schäden Where FahrzeugID = ? Order By Datum, Zeit", AktuellesFahrzeug())
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("Nr").Value, DatumText(rs.Fields("Datum").Value, "dd.MM.yyyy"), rs.Fields("Zeit").Value,
                    rs.Fields("Ort").Value, rs.Fields("Fahrer").Value, Zahl(rs.Fields("KmStand").Value, "0"), rs.Fields("SchadenNr").Value,
                    Zahl(rs.Fields("Betrag").Value, "0.00"), JaNein(rs.Fields("Behoben").Value), DatumText(rs.Fields("BehobenAm").Value, "dd.MM.yyyy"),
                    rs.Fields("Bemerkungen").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' Draws the damage marks (Schäden.MarkX/MarkY, pixels of the sketch image) as circles on a copy of
    ''' the sketch: all of the current vehicle's while modMain.IsMain is set, else the one selected in lv.
    ''' n is the offset of a circle's corner from its mark (-10: a circle of 20 pixels). The clean sketch
    ''' is kept in pic.Tag, so each call starts again from it.
    ''' </summary>
    Public Sub ShowSchädenMarkierungen(ByVal n As Integer, ByVal lv As ListView, ByVal pic As PictureBox)
        Dim rs As ADODB.Recordset = Nothing, Bild As Bitmap

        If pic.Tag Is Nothing Then pic.Tag = pic.Image
        If pic.Tag Is Nothing Then Exit Sub

        If IsMain Then
            rs = OpenRecordset("Select MarkX, MarkY From Schäden Where FahrzeugID = ?", AktuellesFahrzeug())
        ElseIf lv.SelectedItems.Count > 0 Then
            rs = OpenRecordset("Select MarkX, MarkY From Schäden Where ID = ?", CLng(lv.SelectedItems(0).Text))
        End If

        Bild = New Bitmap(CType(pic.Tag, Image))
        Using g As Graphics = Graphics.FromImage(Bild), Stift As New Pen(Color.Red, 2)
            Do Until rs Is Nothing OrElse rs.EOF
                If Not IsDBNull(rs.Fields("MarkX").Value) And Not IsDBNull(rs.Fields("MarkY").Value) Then
                    g.DrawEllipse(Stift, CInt(rs.Fields("MarkX").Value) - Math.Abs(n), CInt(rs.Fields("MarkY").Value) - Math.Abs(n), 2 * Math.Abs(n), 2 * Math.Abs(n))
                End If
                rs.MoveNext()
            Loop
        End Using
        If rs IsNot Nothing Then rs.Close()

        If pic.Image IsNot Nothing And pic.Image IsNot pic.Tag Then pic.Image.Dispose()
        pic.Image = Bild
    End Sub

    ''' <summary>
    ''' Fills frmMain's damage panel from the row selected in lvSchäden; empty when none is selected.
    ''' </summary>
    Public Sub ShowSchadenDetails()
        Dim fm As frmMain = frmMain, itm As ListViewItem

        If fm.lvSchäden.SelectedItems.Count = 0 Then
            fm.txtSchadenNr.Text = ""
            fm.txtSchadenKmStand.Text = ""
            fm.txtSchadenBetrag.Text = ""
            fm.txtSchadenBemerkungen.Text = ""
        Else
            itm = fm.lvSchäden.SelectedItems(0)
            fm.txtSchadenNr.Text = itm.SubItems(7).Text
            fm.txtSchadenKmStand.Text = itm.SubItems(6).Text
            fm.txtSchadenBetrag.Text = itm.SubItems(8).Text
            fm.txtSchadenBemerkungen.Text = itm.SubItems(11).Text
        End If
    End Sub

    ''' <summary>
    ''' The saved routes: ID, NR, AbOrt, BisOrt, KM, Bemerkungen.
    ''' </summary>
    Public Sub ShowRouten(ByVal lv As ListView)
        Dim rs As ADODB.Recordset

        lv.Items.Clear()
        rs = OpenRecordset("Select * From Route Order By NR")
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields("NR").Value, rs.Fields("AbOrt").Value, rs.Fields("BisOrt").Value,
                    rs.Fields("KM").Value, rs.Fields("Bemerkungen").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Public Sub ShowReifenHersteller(ByVal lv As ListView)
        FillList(lv, OpenRecordset("Select ID, Hersteller From ReifenHersteller Order By Hersteller"), "Hersteller")
    End Sub

    Public Sub showReifenLagerorte(ByVal lv As ListView)
        FillList(lv, OpenRecordset("Select ID, Lagerorte From ReifenLagerorte Order By Lagerorte"), "Lagerorte")
    End Sub

    Public Sub LoadAnlässeLv(ByVal lv As ListView)
        FillList(lv, OpenRecordset("Select ID, Anlass From Anlässe Order By Anlass"), "Anlass")
    End Sub

    ''' <summary>
    ''' The totals of the fuel list: litres, average price per litre (weighted by litres), discount,
    ''' amount, and the consumption per 100 km: the litres refuelled after the lowest KM-Stand of the list
    ''' over the km from the lowest to the highest (the first refuelling filled what was driven before).
    ''' </summary>
    Public Sub ViewTankenTotal(ByVal lv As ListView, ByVal lblLiter As Label, ByVal lblPreis As Label, ByVal lblRabatt As Label, ByVal lblPreisTotal As Label, ByVal lblVerbrauch As Label)
        Dim Liter, Betrag, Rabatt, Total, KmVon, KmBis, LiterVon As Double
        Dim Km, L As Double

        For Each itm As ListViewItem In lv.Items
            Km = ListZahl(itm, 3)
            L = ListZahl(itm, 4)
            Liter += L
            Betrag += L * ListZahl(itm, 5)
            Rabatt += ListZahl(itm, 6)
            Total += ListZahl(itm, 7)
            If Km > 0 And (KmVon = 0 Or Km < KmVon) Then
                KmVon = Km
                LiterVon = L
            End If
            If Km > KmBis Then KmBis = Km
        Next

        lblLiter.Text = Format(Liter, "0.00")
        lblPreis.Text = Format(If(Liter = 0, 0, Betrag / Liter), "0.000")
        lblRabatt.Text = Format(Rabatt, "0.00")
        lblPreisTotal.Text = Format(Total, "0.00")
        lblVerbrauch.Text = Format(If(KmBis > KmVon, (Liter - LiterVon) * 100 / (KmBis - KmVon), 0), "0.00")
    End Sub

#End Region

#Region "Private"

    ''' <summary>
    ''' The vehicle the lists show: the current row of modMain.BS (BS_PositionChanged calls ShowTermine
    ''' before it sets FahrzeugID). 0 when BS has no current row.
    ''' </summary>
    Private Function AktuellesFahrzeug() As Long
        If BS.Current Is Nothing Then Return 0
        If IsDBNull(BS.Current("ID")) Then Return 0
        Return CLng(BS.Current("ID"))
    End Function

    ''' <summary>
    ''' Opens the query on modMain.Conn; with values, through an ADODB.Command whose "?" take them in
    ''' order (Strings as text, the rest as numbers).
    ''' </summary>
    Private Function OpenRecordset(ByVal strSQL As String, ByVal ParamArray Werte() As Object) As ADODB.Recordset
        Dim rs As New ADODB.Recordset, cmd As ADODB.Command

        If Werte.Length = 0 Then
            rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Return rs
        End If

        cmd = NeuerBefehl(strSQL)
        For Each Wert As Object In Werte
            If TypeOf Wert Is String Then
                AddTextParameter(cmd, Wert)
            Else
                AddParameter(cmd, ADODB.DataTypeEnum.adInteger, Wert)
            End If
        Next
        Return cmd.Execute()
    End Function

    ''' <summary>
    ''' Fills the combo with the rows as DataRowViews (shown by the last column). Lookups start with an
    ''' empty row (ID 0), so a value can be left blank and a filter combo can show all again.
    ''' </summary>
    Private Sub FillCombo(ByVal cmb As ComboBox, ByVal rs As ADODB.Recordset, ByVal LeereZeile As Boolean, ByVal ParamArray Spalten() As String)
        Dim Tabelle As New DataTable, Zeile As DataRow

        For Each Spalte As String In Spalten
            Tabelle.Columns.Add(Spalte, GetType(Object))
        Next
        If LeereZeile Then Tabelle.Rows.Add(0, "")
        Do Until rs.EOF
            Zeile = Tabelle.NewRow()
            For Each Spalte As String In Spalten
                Zeile(Spalte) = rs.Fields(Spalte).Value
            Next
            Tabelle.Rows.Add(Zeile)
            rs.MoveNext()
        Loop
        rs.Close()

        cmb.Items.Clear()
        cmb.DisplayMember = Spalten(Spalten.Length - 1)
        For Each Ansicht As DataRowView In Tabelle.DefaultView
            cmb.Items.Add(Ansicht)
        Next
    End Sub

    ''' <summary>
    ''' A list of ID and one name: SubItems(0) = ID, SubItems(1) = the name.
    ''' </summary>
    Private Sub FillList(ByVal lv As ListView, ByVal rs As ADODB.Recordset, ByVal Spalte As String)
        lv.Items.Clear()
        Do Until rs.EOF
            AddItem(lv, rs.Fields("ID").Value, rs.Fields("ID").Value, rs.Fields(Spalte).Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' Adds a row: the first value is the item text (column 0), the others its sub-items; Null shows as "".
    ''' </summary>
    Private Sub AddItem(ByVal lv As ListView, ByVal Tag As Object, ByVal ParamArray Werte() As Object)
        Dim itm As New ListViewItem(CStr(Werte(0) & ""))
        For i As Integer = 1 To Werte.Length - 1
            itm.SubItems.Add(Werte(i) & "")
        Next
        itm.Tag = Tag
        lv.Items.Add(itm)
    End Sub

    ''' <summary>
    ''' A date kept as yyyy-MM-dd[ HH:mm[:ss]] text (or a Date) in the given display format; other text as it is.
    ''' </summary>
    Private Function DatumText(ByVal Wert As Object, ByVal Format As String) As String
        Dim Datum As Date
        If TypeOf Wert Is Date Then Return CDate(Wert).ToString(Format)
        If Date.TryParseExact(Wert & "", {"yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-dd HH:mm:ss"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Datum) Then
            Return Datum.ToString(Format)
        End If
        Return Wert & ""
    End Function

    ''' <summary>
    ''' The yyyy-MM-dd text that the tables keep their dates in.
    ''' </summary>
    Private Function ISODatum(ByVal Datum As Date) As String
        Return Datum.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function Zahl(ByVal Wert As Object, ByVal Muster As String) As String
        If IsDBNull(Wert) Then Return ""
        Return Format(CDbl(Wert), Muster)
    End Function

    Private Function JaNein(ByVal Wert As Object) As String
        Return IIf(Val(Wert & "") <> 0, "Ja", "Nein")
    End Function

    ''' <summary>
    ''' A number of the list as Zahl wrote it (current culture); empty counts 0.
    ''' </summary>
    Private Function ListZahl(ByVal itm As ListViewItem, ByVal Spalte As Integer) As Double
        If itm.SubItems(Spalte).Text = "" Then Return 0
        Return CDbl(itm.SubItems(Spalte).Text)
    End Function

#End Region

End Class
