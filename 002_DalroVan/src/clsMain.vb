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
    Public Function LoadBild(ByVal Hersteller As String, ByVal Kennzeichen As String) As String
        Return ""
    End Function
    Public Function CheckLizenzEdition() As clsLizenzInfo
        Return Nothing
    End Function
    Public Sub LoadHersteller(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadBaureihe(ByVal cmb As ComboBox, ByVal HerstellerID As Long)
    End Sub
    Public Sub LoadKlasse(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadTreibstoff(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadAufbau(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadZulassungsart(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadGruppen(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadLänder(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadTerminart(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadFahrtenArten(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadAnlässeCMB(ByVal cmb As ComboBox)
    End Sub
    Public Sub LoadAnlässeLv(ByVal lv As ListView)
    End Sub
    Public Sub LoadFahrerCombo(ByVal FahrzeugID As Long, ByVal cmb As ComboBox)
    End Sub
    Public Sub Load_CMB_Reifenhersteller(ByVal cmb As ComboBox)
    End Sub
    Public Sub Load_CMB_ReifenLagerorte(ByVal cmb As ComboBox)
    End Sub
    Public Sub ShowTermine(ByVal lv As ListView)
    End Sub
    Public Sub UpdateKontakte(ByVal lv As ListView)
    End Sub
    Public Sub UpdateFahrtenbuch(ByVal lv As ListView)
    End Sub
    Public Sub UpdateTankdaten(ByVal lv As ListView, ByVal DatumAb As Date, ByVal DatumBis As Date)
    End Sub
    Public Sub UpdateÜbrigeKosten(ByVal lv As ListView, ByVal DatumAb As Date, ByVal DatumBis As Date)
    End Sub
    Public Sub UpdateSchlüssel(ByVal lv As ListView)
    End Sub
    Public Sub ShowDashboardTanken(ByVal lv As ListView)
    End Sub
    Public Sub ShowReifen(ByVal lv As ListView)
    End Sub
    Public Sub ShowReparaturen(ByVal lv As ListView, ByVal a As Boolean, ByVal b As String, ByVal c As String)
    End Sub
    Public Sub ShowSchäden(ByVal lv As ListView)
    End Sub
    Public Sub ShowSchädenMarkierungen(ByVal n As Integer, ByVal lv As ListView, ByVal pic As PictureBox)
    End Sub
    Public Sub ShowSchadenDetails()
    End Sub
    Public Sub ShowRouten(ByVal lv As ListView)
    End Sub
    Public Sub ShowReifenHersteller(ByVal lv As ListView)
    End Sub
    Public Sub showReifenLagerorte(ByVal lv As ListView)
    End Sub
    Public Sub ViewTankenTotal(ByVal lv As ListView, ByVal lblLiter As Label, ByVal lblPreis As Label, ByVal lblRabatt As Label, ByVal lblPreisTotal As Label, ByVal lblVerbrauch As Label)
    End Sub
End Class
