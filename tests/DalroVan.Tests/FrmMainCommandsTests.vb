Imports System.Data
Imports System.IO
Imports DalroVan

''' <summary>
''' frmMain's commands (language, database backup and update, reports, fuel diagram) through its buttons, on
''' frmMain's default instance shown on a fresh database made from Fahrzeuge.sql.
''' </summary>
Public Class FrmMainCommandsTests
    Implements IDisposable

    Private fm As frmMain
    Private file As String

    ''' <summary>
    ''' Vehicles 1 and 2, each with fuel entries (today), contacts, repairs and damages: vehicle n has n + 1 of each.
    ''' Then frmMain is shown as the program starts it.
    ''' </summary>
    Private Sub Starte(Optional ByVal Vorbereiten As Action = Nothing)
        file = TestDb.Create()
        For n As Integer = 1 To 2
            Sql("Insert Into Fahrzeuge (Hersteller, Baureihe, Kennzeichen) Values ('VW', 'Golf', 'ZH " & n & "')")
            For i As Integer = 0 To n
                Sql("Insert Into Tankdaten (FahrzeugID, Nr, DatumZeit, Liter, Literpreis, Total) Values (" & n & ", " & i & ", '" & Date.Today.ToString("yyyy-MM-dd") & " 0" & i & ":00', " & (40 + i) & ", 1.9, 76)")
                Sql("Insert Into Kontakte (FahrzeugID, Vorname, Nachname, Aktiv) Values (" & n & ", 'Anna', 'Muster" & i & "', -1)")
                Sql("Insert Into Reparaturen (FahrzeugID, Nr, Datum, Total) Values (" & n & ", " & i & ", '2024-03-0" & (i + 1) & "', 100)")
                Sql("Insert Into Schäden (FahrzeugID, Nr, Datum, Betrag) Values (" & n & ", " & i & ", '2024-04-0" & (i + 1) & "', 50)")
            Next
        Next
        If Vorbereiten IsNot Nothing Then Vorbereiten()
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.ToString("yyyy-MM-dd"))
        SaveSetting("Cars-Management", "Settings", "DBCopy", "0")
        ' Without a key the background edition check at Shown asks no server (another test may have left one).
        If GetSetting("Cars-Management", "Settings", "Key") <> "" Then DeleteSetting("Cars-Management", "Settings", "Key")
        ' The module state of a fresh process: no frmMain made yet, no log open, no labels read, nothing loaded yet.
        Global.DalroVan.My.MyProject.Forms.frmMain = Nothing
        If modLog.sw IsNot Nothing Then modLog.CloseGlobalLogFile()
        modMain.dict.Clear()
        modMain.LoadMain = False
        modMain.BS.DataSource = Nothing
        modMain.FahrzeugID = 0
        fm = Global.DalroVan.My.MyProject.Forms.frmMain
        fm.Show()
        Application.DoEvents()
    End Sub

    Private Function Sql(ByVal s As String) As Object
        Return TestDb.Scalar(file, s)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub SwitchingToEnglishRelabelsTheFormAndBack()
        Starte()
        Try
            fm.RibBtnEnglisch.PerformClick()
            Assert.Equal({"2", "Fuel data", "Settings"}, {GetSetting("Cars-Management", "Settings", "SprachID"), fm.cmdTanken.Text, fm.mnuEinstellungen.Text})
            Assert.Equal({True, False}, {fm.RibBtnDeutsch.Enabled, fm.RibBtnEnglisch.Enabled})

            fm.RibBtnDeutsch.PerformClick()
            Assert.Equal({"1", "Tank-Daten", "Einstellungen"}, {GetSetting("Cars-Management", "Settings", "SprachID"), fm.cmdTanken.Text, fm.mnuEinstellungen.Text})
            Assert.Equal({False, True}, {fm.RibBtnDeutsch.Enabled, fm.RibBtnEnglisch.Enabled})
        Finally
            DeleteSetting("Cars-Management", "Settings", "SprachID")
        End Try
    End Sub

    <Fact>
    Public Sub BackupCopiesTheWorkingDatabaseIntoTheChosenFolder()
        Starte()
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "dalrovan-backup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        fm.FBD.SelectedPath = Ordner

        Using New DialogOK()
            fm.RibCmdDBSichern.PerformClick()
        End Using

        Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(Path.Combine(Ordner, "Fahrzeuge.accdb")))
        Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub UpdateRestoresAColumnRemovedFromTheWorkingDatabase()
        ' The template is db\Fahrzeuge.accdb beside the program; under the test runner that is the runner's folder.
        Dim Gemacht As Boolean
        Dim Vorlage As String = TestDb.BeimProgramm(Gemacht)
        Starte(Sub() Sql("ALTER TABLE Route DROP COLUMN Bemerkungen"))
        Try
            Assert.Equal(0L, Sql("SELECT count(*) FROM pragma_table_info('Route') WHERE name = 'Bemerkungen'"))

            Using New DialogOK()
                fm.RibCMDDBAktualisieren.PerformClick()
            End Using

            Assert.Equal(1L, Sql("SELECT count(*) FROM pragma_table_info('Route') WHERE name = 'Bemerkungen'"))
            Assert.Equal(ConnectionState.Open, CType(modMain.Conn.State, ConnectionState))
        Finally
            If Gemacht Then Directory.Delete(Path.GetDirectoryName(Vorlage), True)
            ' modDB keeps the template's structure it read; a fresh process has none.
            modDB.collTables = New clsTables
            modDB.collRelations = New clsRelations
        End Try
    End Sub

    ''' <summary>The rows the preview window of a report shows.</summary>
    Private Shared Function Vorschau(ByVal Bericht As String) As DataTable
        Dim frm As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = Bericht)
        Return CType(frm.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
    End Function

    ''' <summary>The FahrzeugID of each row that printing the report wrote.</summary>
    Private Shared Function Gedruckt(ByVal Bericht As String) As String()
        Dim Zeilen() As String = IO.File.ReadAllLines(Path.Combine(Path.GetTempPath(), Bericht & ".txt"))
        Dim Spalte As Integer = Array.IndexOf(Zeilen(1).Split(vbTab), "FahrzeugID")
        Return Zeilen.Skip(2).Select(Function(z) z.Split(vbTab)(Spalte)).ToArray()
    End Function

    <Fact>
    Public Sub EachPrintAndPreviewButtonOpensItsReportWithTheCurrentVehiclesRowsOnly()
        For Each b As String In {"Gesamtauswertung", "Tankdatenliste"}
            IO.File.Delete(Path.Combine(Path.GetTempPath(), b & ".txt"))
        Next
        Starte()
        fm.lvFahrzeuge.Items(1).Selected = True
        Assert.Equal(2L, modMain.FahrzeugID)
        Dim Gesamt() As RibbonDescriptionMenuItem = fm.Controls.OfType(Of Ribbon)().Single().OrbDropDown.MenuItems.OfType(Of RibbonButton)() _
            .SelectMany(Function(m) m.DropDownItems).OfType(Of RibbonDescriptionMenuItem)().ToArray()

        ' Printed: the whole evaluation from the orb menu, the fuel data from its panel.
        Gesamt.Single(Function(m) m.Description = "Drucken der Gesammtauswertung ohne Vorschau").PerformClick()
        Assert.Equal({"2"}, Gedruckt("Gesamtauswertung"))
        fm.cmdTanken.PerformClick()
        fm.cmdDruckenTankenDaten.PerformClick()
        Assert.Equal({"2", "2", "2"}, Gedruckt("Tankdatenliste"))

        ' Previews: the whole evaluation, and the contacts, repairs and damages from their panels.
        Gesamt.Single(Function(m) m.Description = "Druckvorschau der gesammten Auswertung").PerformClick()
        fm.cmdKontakte.PerformClick()
        fm.cmdKontakteDruckansicht.PerformClick()
        fm.cmdReparaturen.PerformClick()
        fm.cmdReparaturenDruckansicht.PerformClick()
        fm.cmdSchäden.PerformClick()
        fm.cmdSchädenDruckansicht.PerformClick()
        For Each b As String In {"Gesamtauswertung", "Kontaktliste", "Reparaturliste", "Schadenliste"}
            Dim Zeilen As IEnumerable(Of Long) = Vorschau(b).Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("FahrzeugID")))
            Assert.Equal(If(b = "Gesamtauswertung", {2L}, {2L, 2L, 2L}), Zeilen)
        Next
    End Sub

    <Fact>
    Public Sub TheFuelDiagramHasOnePointForEachFuelEntry()
        Starte()
        fm.cmdTanken.PerformClick()
        Assert.Equal(2, fm.lvTankdaten.Items.Count)

        fm.cmdTankenDiagram.PerformClick()

        Dim Diagramm As frmTankDiagramm = Application.OpenForms.OfType(Of frmTankDiagramm)().Single()
        Assert.Equal({Date.Today, Date.Today.AddHours(1)}, Diagramm.Datum)
        Assert.Equal({40.0, 41.0}, Diagramm.Liter)
        Assert.Equal({1.9, 1.9}, Diagramm.Preis)
    End Sub
End Class
