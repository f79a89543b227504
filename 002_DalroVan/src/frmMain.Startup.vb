Imports DalroVan.clsSettings
Imports DalroVan.UserRegistration
Imports System.Threading
Imports System.IO
Imports System.Windows.Forms.Calendar
Imports DalroVan.UserRegistration.DataStructures
Imports DalroVan.clsHersteller


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Property SelHersteller As Integer
        Get
            Return MySelHersteller
        End Get
        Set(ByVal value As Integer)
            MySelHersteller = value
        End Set
    End Property

    Private Property NeuesFahrzeug As Boolean
        Get
            Return MyNeuesFahrzeug
        End Get
        Set(ByVal value As Boolean)
            MyNeuesFahrzeug = value
        End Set
    End Property


    Public Property TestZeitraumAbgelaufen As Boolean
        Get
            Return MyTestZeitraumAbgelaufen
        End Get
        Set(ByVal value As Boolean)
            MyTestZeitraumAbgelaufen = value
        End Set
    End Property

    ''' <summary>
    ''' Creates cSettings before ReadSettings runs, because ReadSettings fills that object; the
    ''' label texts are read before it. Both happen before anything else uses cSettings.SprachID.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        'Settings vorbereiten
        cSettings = New clsSettings.Settings

        'Einstellungsdatei lesen
        ReadAllLabelText()
        ReadSettings()

        hwInfo = New HWInfo()

        ' Only stores a delegate to getRegKeyEdition; the method runs later, whenever
        ' RegKeyEdition is invoked.
        RegKeyEdition = AddressOf getRegKeyEdition

        'Monatsview farben
        MonthView.MonthTitleColorInactive = CalendarColorTable.FromHex("#C2DAFC")
        ' The active and inactive month titles get the same colour, so a title looks the same
        ' whether or not it is active.
        MonthView.MonthTitleColor = MonthView.MonthTitleColorInactive
        MonthView.ArrowsColor = CalendarColorTable.FromHex("#77A1D3")
        MonthView.DaySelectedBackgroundColor = CalendarColorTable.FromHex("#F4CC52")
        ' Selected days keep the calendar's normal text colour and only change their background.
        MonthView.DaySelectedTextColor = MonthView.ForeColor

    End Sub

    ''' <summary>
    ''' The edition query runs on its own thread so the form keeps responding while the server
    ''' answers. WaitForServer is set to True right after the thread starts, so it reads True while
    ''' GetEdition2 may still be running.
    ''' </summary>
    Private Sub CheckEdition()

        Dim mySrv As New clsContactRegistrationServer(hwInfo, Me)
        Dim mySrv2 As New clsContactRegistrationServer(hwInfo, Me)
        Dim thdCheckEdition As New Thread(AddressOf mySrv2.GetEdition2)
        thdCheckEdition.Start()
        WaitForServer = True

    End Sub

    Private Sub mnuBeenden_Click(sender As Object, e As EventArgs) Handles mnuBeenden.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every Resize, so every size here is recomputed from the current form size each time.
    ''' Most panels take their height from lvFahrzeuge, which is the form height minus 250. For a
    ''' form 800 high, the vehicle list is 550, each tab panel 552, and most lists inside a panel
    ''' 502.
    ''' </summary>
    Public Sub ResizeForm()

        'BindingNavigator nach unten schieben
        BNNAvigator.Top = mnuStripBottom.Top

        Debug.Print(mnuStripBottom.Top)
        'Fahrzeug Basis
        lvFahrzeuge.Height = Me.Height - 250
        lvFahrzeuge.Top = ribbon1.Top + ribbon1.Height
        lvFahrzeuge.Left = 0

        ' The vehicle detail area is exactly as tall as the vehicle list beside it.
        FahrzeugBasis.Height = lvFahrzeuge.Height - 0

        ' The notes box and the appointment list reach down to 40 pixels above the bottom of
        ' FahrzeugBasis.
        txtBemerkungen.Height = FahrzeugBasis.Height - txtBemerkungen.Top - 40
        lvTermine.Height = FahrzeugBasis.Height - lvTermine.Top - 40
        ' The three appointment buttons start 2 pixels above the list's bottom edge, so they
        ' overlap it slightly.
        cmdAddTermin.Top = lvTermine.Top + lvTermine.Height - 2
        cmdDeleteTermin.Top = lvTermine.Top + lvTermine.Height - 2
        cmdViewOldTermine.Top = lvTermine.Top + lvTermine.Height - 2


        ' The overview sits 20 pixels below the ribbon; LoadAndResize gives each tab panel the
        ' same offset.
        PanelÜbersicht.Top = ribbon1.Height + 20
        PanelÜbersicht.Left = 0
        PanelÜbersicht.Height = lvFahrzeuge.Height - 0
        PanelÜbersicht.Width = Me.Width - 10
        mnuStripBottom.Width = Me.Width - 10
        ' Places the detail area 2 pixels to the right of the vehicle list, which ResizeForm fixes
        ' at Left 0.
        FahrzeugBasis.Left = lvFahrzeuge.Left + lvFahrzeuge.Width + 2

        'Kontakte
        PnlKontakte.Left = 0
        PnlKontakte.Width = Me.Width - 10
        PnlKontakte.Height = lvFahrzeuge.Height + 2

        lvKontakte.Top = 2
        lvKontakte.Left = 2
        lvKontakte.Width = PnlKontakte.Width - 5
        ' The list leaves 50 pixels below it for the row of buttons and filters.
        lvKontakte.Height = lvFahrzeuge.Height - 50

        cmdAddKontakt.Top = lvKontakte.Height + lvKontakte.Top + 2
        cmdDeleteKontakt.Top = lvKontakte.Height + lvKontakte.Top + 2
        cmbFilterAktive.Top = cmdAddKontakt.Top
        ' The labels sit 3 pixels lower than the controls beside them, so their text lines up with
        ' the buttons.
        lblFilter.Top = cmdAddKontakt.Top + 3
        lblKontaktGruppenfilter.Top = cmdAddKontakt.Top
        cmbKontaktGruppe.Top = cmdAddKontakt.Top
        cmdKontakteDruckansicht.Top = cmdAddKontakt.Top

        'Fahrtenbuch
        pnlFahrtenbuch.Left = 0
        pnlFahrtenbuch.Width = Me.Width - 10
        pnlFahrtenbuch.Height = lvFahrzeuge.Height + 2

        LVFahrtenbuch.Top = 2
        LVFahrtenbuch.Left = 2
        LVFahrtenbuch.Height = pnlFahrtenbuch.Height - 50
        LVFahrtenbuch.Width = pnlFahrtenbuch.Width - 5
        cmdAddFahrt.Top = LVFahrtenbuch.Top + LVFahrtenbuch.Height + 2
        cmdDeleteFahrtenbuchItem.Top = LVFahrtenbuch.Top + LVFahrtenbuch.Height + 2
        lblFilterFahrt.Top = cmdAddFahrt.Top + 3
        cmbFilterFahrt.Top = cmdAddFahrt.Top

        'Tankdaten
        PNLTankdaten.Left = 0
        ' The fuel panel and the panels after it are 20 pixels narrower than the form; contacts
        ' and logbook are 10 narrower.
        PNLTankdaten.Width = Me.Width - 20
        PNLTankdaten.Height = lvFahrzeuge.Height + 2

        lvTankdaten.Top = 2
        lvTankdaten.Left = 2
        lvTankdaten.Height = PNLTankdaten.Height - 50
        lvTankdaten.Width = PNLTankdaten.Width

        cmdAddTankDaten.Top = lvTankdaten.Top + lvTankdaten.Height + 2
        cmdDeleteTankItem.Top = lvTankdaten.Top + lvTankdaten.Height + 2
        cmdDruckenTankenDaten.Top = lvTankdaten.Top + lvTankdaten.Height + 2
        cmdTankenDiagram.Top = lvTankdaten.Top + lvTankdaten.Height + 2

        lblTankenZeitraum.Top = cmdAddTankDaten.Top + 3
        ' Start and end of the fuel period stack vertically: each "to" control goes directly under
        ' its "from" control.
        lblTankenBis.Top = lblTankenZeitraum.Top + lblTankenZeitraum.Height + 2
        dtpTankenDatumAb.Top = cmdAddTankDaten.Top
        dtpTankenDatumBis.Top = dtpTankenDatumAb.Top + dtpTankenDatumAb.Height + 2

        ' The fuel totals start at the list's bottom edge and sit 2 pixels right of the end-date
        ' picker.
        pnlTankenTotal.Top = lvTankdaten.Top + lvTankdaten.Height
        pnlTankenTotal.Left = dtpTankenDatumBis.Left + dtpTankenDatumBis.Width + 2

        'Übrige Kosten
        pnlÜbrigeKosten.Left = 0
        pnlÜbrigeKosten.Width = Me.Width - 20
        pnlÜbrigeKosten.Height = lvFahrzeuge.Height + 2

        lvÜbrigeKosten.Top = 2
        lvÜbrigeKosten.Left = 2
        lvÜbrigeKosten.Width = pnlÜbrigeKosten.Width
        lvÜbrigeKosten.Height = pnlÜbrigeKosten.Height - 50

        cmdAddKosten.Top = lvÜbrigeKosten.Top + lvÜbrigeKosten.Height + 2
        cmdDeleteÜbrigeKosten.Top = lvÜbrigeKosten.Top + lvÜbrigeKosten.Height + 2
        lblZeitraum.Top = cmdAddKosten.Top + 2
        lblÜbrigeKostenZeitraumBis.Top = lblZeitraum.Top + lblZeitraum.Height + 7
        dtpStartDatum.Top = cmdAddKosten.Top
        dtpBisDatum.Top = dtpStartDatum.Top + dtpStartDatum.Height + 2

        'Schlüssel
        pnlSchlüssel.Left = 0
        pnlSchlüssel.Width = Me.Width - 20
        pnlSchlüssel.Height = lvFahrzeuge.Height + 2

        lvSchlüssel.Top = 2
        lvSchlüssel.Left = 2
        lvSchlüssel.Width = pnlSchlüssel.Width
        lvSchlüssel.Height = pnlSchlüssel.Height - 50

        cmdSchlüsselAdd.Top = lvSchlüssel.Top + lvSchlüssel.Height + 2
        cmdSchlüsselDelete.Top = lvSchlüssel.Top + lvSchlüssel.Height + 2

        'Dokumente
        pnlDokumente.Left = 0
        pnlDokumente.Width = Me.Width - 20
        pnlDokumente.Height = lvFahrzeuge.Height + 2

        lvDokumente.Top = 2
        lvDokumente.Left = 2
        lvDokumente.Width = pnlDokumente.Width
        lvDokumente.Height = pnlDokumente.Height - 50

        cmdAddDokument.Top = lvDokumente.Top + lvDokumente.Height + 2
        cmdDeleteDokument.Top = lvDokumente.Top + lvDokumente.Height + 2
        cmdDokumentOpen.Top = lvDokumente.Top + lvDokumente.Height + 2
        cmdDokumentOrdnerÖffnen.Top = lvDokumente.Top + lvDokumente.Height + 2
        cmdHelp.Top = lvDokumente.Top + lvDokumente.Height + 2

        'Reifen
        pnlReifen.Left = 0
        pnlReifen.Width = Me.Width - 20
        pnlReifen.Height = lvFahrzeuge.Height + 2

        lvReifen.Top = 2
        lvReifen.Left = 2
        lvReifen.Width = pnlReifen.Width
        lvReifen.Height = pnlReifen.Height - 50

        cmdAddReifen.Top = lvReifen.Top + lvReifen.Height + 2
        cmdDeleteReifen.Top = lvReifen.Top + lvReifen.Height + 2

        'Reparaturen
        pnlReparaturen.Left = 0
        pnlReparaturen.Width = Me.Width - 20
        pnlReparaturen.Height = lvFahrzeuge.Height + 2

        lvReparaturen.Top = 2
        lvReparaturen.Left = 2
        lvReparaturen.Width = pnlReparaturen.Width
        lvReparaturen.Height = pnlReparaturen.Height - 50

        cmdRepAddNew.Left = 2
        cmdRepAddNew.Top = lvReparaturen.Top + lvReparaturen.Height + 2
        cmdRepDelete.Left = cmdRepAddNew.Left + cmdRepAddNew.Width + 1
        cmdRepDelete.Top = lvReparaturen.Top + lvReparaturen.Height + 2
        cmdReparaturenDruckansicht.Top = lvReparaturen.Top + lvReparaturen.Height + 2

        'Kostensumme
        panelKosten.Top = lvReparaturen.Top + lvReparaturen.Height

        'Schäden
        pnlSchäden.Left = 0
        pnlSchäden.Width = Me.Width - 20
        pnlSchäden.Height = lvFahrzeuge.Height + 2

        ' The sketch keeps a fixed width of 368 at the right edge of the damage panel, and the
        ' list takes the rest. For a form 1000 wide, the panel is 980, the sketch starts at 612
        ' and the list is 608 wide.
        picMainSkizzen.Width = 368
        picMainSkizzen.Left = pnlSchäden.Width - picMainSkizzen.Width

        lvSchäden.Left = 2
        lvSchäden.Top = 2
        lvSchäden.Height = pnlSchäden.Height - 50
        lvSchäden.Width = picMainSkizzen.Left - 4

        ppnlSchadendetails.Left = picMainSkizzen.Left
        ppnlSchadendetails.Top = picMainSkizzen.Top + picMainSkizzen.Height
        ' The details panel goes under the sketch. Its height is the list's bottom minus the
        ' sketch height, so the two end at about the same line.
        ppnlSchadendetails.Height = lvSchäden.Top + lvSchäden.Height - picMainSkizzen.Height
        ppnlSchadendetails.Width = picMainSkizzen.Width

        cmdSchadenAdd.Left = 0
        cmdSchadenAdd.Top = lvSchäden.Top + lvSchäden.Height + 2
        cmdSchadenDelete.Left = cmdSchadenAdd.Width
        cmdSchadenDelete.Top = lvSchäden.Top + lvSchäden.Height + 2
        cmdSchädenDruckansicht.Left = cmdSchadenDelete.Left + cmdSchadenDelete.Width + 10
        cmdSchädenDruckansicht.Top = lvSchäden.Top + lvSchäden.Height + 2

        ' The damage remarks box fills the details panel below the amount field, minus 30 pixels.
        txtSchadenBemerkungen.Height = ppnlSchadendetails.Height - (txtSchadenBetrag.Top + txtSchadenBetrag.Height) - 30

        'Kalender
        pnlKalender.Left = 0
        pnlKalender.Width = Me.Width - 20
        pnlKalender.Height = lvFahrzeuge.Height + 2

        Calendar.Left = MonthView.Width
        ' The calendar starts right of the month view and spans the rest of the form width, plus
        ' 2.
        Calendar.Width = Me.Width - MonthView.Width + 2
        Calendar.Height = lvFahrzeuge.Height + 2 - 20
        cmdTag.Top = 0
        cmdWoche.Top = 0
        cmdMonat.Top = 0

        lblStart.Top = 10
        lblEnde.Top = 10
        DTPKalenderStartDatum.Top = 10
        DTPKalenderZeit.Top = 10
        DTPKalenderEndZeit.Top = 10

        cmdTag.Left = MonthView.Width + 2
        cmdWoche.Left = cmdTag.Left + cmdTag.Width + 2
        cmdMonat.Left = cmdWoche.Left + cmdWoche.Width + 2

        ' The calendar begins just below the day, week and month buttons, which sit at Top 0.
        Calendar.Top = cmdTag.Height + 2


    End Sub


    '------------------------------------------------------------------------------------------
    Public Sub LoadAndResize()

        Dim objFSO As Scripting.FileSystemObject
        ' Each call replaces MainCLS with a new clsMain. All later calls in this method go through
        ' that new object.
        MainCLS = New clsMain
        circle = New clsDraw

        'connection = 0 = closed
        If Conn.State = ConnectionState.Closed Then
            ' Both the main and the OLE DB connection are opened only when Conn is closed.
            MainCLS.OpenConnection()
            MainCLS.OpenOLEDBConnection()
        End If

        ' If Conn is still closed after opening, the form is hidden and nothing else loads.
        If Conn.State = ConnectionState.Closed Then
            Me.Visible = False
            Exit Sub
        End If

        'Standart Einstellungen aus Datei lesen
        ZeigeSprache()

        'Datenbasis laden
        LoadBasisData()


        lstviewItemImageList = New ImageList

        'ListView Fahrzeuge leeren
        lvFahrzeuge.Clear()
        ' Clear removes columns as well as items, so the single Hersteller column is added again
        ' every time.
        lvFahrzeuge.View = View.Details
        lvFahrzeuge.Columns.Add("Hersteller")
        lvFahrzeuge.Columns(0).Width = 140

        'Binding Controls
        Call BindingControls()

        'Logos laden
        If BS.Count > 0 Then
            ' Runs only when the binding source holds at least one record.
            BindingNavSave.Enabled = True
            Call LoadAllLogo()
            lvFahrzeuge.Items(0).Selected = True

            'Image laden
            BildPfad = MainCLS.LoadBild(cmbHersteller.Text, txtKennzeichen.Text)
            ' The picture is cleared first. A record with no image path, or with a missing file,
            ' therefore shows no picture.
            picFahrzeug.Image = Nothing
            objFSO = New Scripting.FileSystemObject

            ' An empty path is silently skipped; a path to a missing file shows a message.
            If BildPfad <> "" Then
                If objFSO.FileExists(BildPfad) = True Then 'File überprüfen ob vorhanden
                    ' Image.FromFile keeps the file open for as long as the image is in use.
                    picFahrzeug.Image = Image.FromFile(BildPfad)
                Else 'wenn nicht gefunden kommt Fehlermeldung
                    MsgBox("Das Image " & BildPfad & " konnte nicht gefunden werden.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Image nicht gefunden")
                End If
            End If

            cmdAddTermin.Enabled = True
            SetControlsEnabled(True)
        Else
            ' With no records, the editing controls are disabled. The first-steps help opens once,
            ' and ErsteSchritte is then saved as 1 so later starts skip it.
            SetControlsEnabled(False)
            ' A missing ErsteSchritte setting reads as 0.
            Dim value As Integer = GetSetting("Cars-Management", "Settings", "ErsteSchritte", 0)
            '0 = noch nicht angezeigt
            If value = 0 Then
                HTMLHelp_frm_ShowTopic(Me, "ErsteSchritte.html")
                SaveSetting("Cars-Management", "Settings", "ErsteSchritte", 1)
            End If
        End If

        BNNAvigator.Enabled = True

        mnuStripBottom.Visible = True

        lvFahrzeuge.Visible = False

        FahrzeugBasis.Visible = False
        ' The detail area gets a fixed 897 by 460 here; its height changes again at the next
        ' ResizeForm call.
        FahrzeugBasis.Left = lvFahrzeuge.Left + lvFahrzeuge.Width + 2
        FahrzeugBasis.Top = ribbon1.Height + 2
        FahrzeugBasis.BackColor = Me.BackColor
        FahrzeugBasis.Width = 897
        FahrzeugBasis.Height = 460

        cmdDeleteTermin.Enabled = False

        ' This Top replaces the one set a few lines above, so the detail area ends up 20 below the
        ' ribbon.
        FahrzeugBasis.Top = ribbon1.Height + 20

        ' All tab panels share one position below the ribbon, so only their visibility decides
        ' which one shows.
        pnlFahrtenbuch.Top = ribbon1.Height + 20
        PNLTankdaten.Top = ribbon1.Height + 20
        pnlÜbrigeKosten.Top = ribbon1.Height + 20

        pnlSchlüssel.Top = ribbon1.Height + 20
        pnlDokumente.Top = ribbon1.Height + 20
        PnlKontakte.Top = ribbon1.Height + 20
        pnlReifen.Top = ribbon1.Height + 20
        pnlReparaturen.Top = ribbon1.Height + 20
        pnlSchäden.Top = ribbon1.Height + 20
        pnlKalender.Top = ribbon1.Height + 20


        ' The default is the picker's current text, so a missing setting compares the picker
        ' against the month start.
        Dim GetDate As Date = GetSetting("Cars-Management", "Settings", "ÜbrigeKostenStartdatum", dtpStartDatum.Text)
        ' Builds day 1 of the current month from "01." plus "MM.yyyy", so the text must parse as
        ' day.month.year.
        Dim CurrentDate As Date = "01." & Date.Now.ToString("MM.yyyy")
        ' A stored start other than the current month's first day brings back the saved range. The
        ' end defaults to one month after the start minus one day, the last day of that month.
        ' Otherwise the range is simply the current month.
        If GetDate <> CurrentDate Then
            dtpStartDatum.Text = GetSetting("Cars-Management", "Settings", "ÜbrigeKostenStartdatum", CurrentDate)
            dtpBisDatum.Value = GetSetting("Cars-Management", "Settings", "ÜbrigeKostenEnddatum", DateAdd("d", -1, DateAdd("M", 1, CurrentDate)))
        Else
            dtpStartDatum.Text = CurrentDate
            dtpBisDatum.Value = DateAdd("d", -1, DateAdd("M", 1, Date.Now.ToString("MM.yyyy"))).ToString()
        End If

        ' Same rule for the fuel period. One difference: a missing TankenEnddatum is first saved
        ' as the current month's last day in dd.MM.yyyy, then read back into the picker.
        Dim GetDateTanken As Date = GetSetting("Cars-Management", "Settings", "TankenStartdatum", dtpTankenDatumAb.Text)
        Dim CurrentDateTanken As Date = "01." & Date.Now.ToString("MM.yyyy")
        If GetDateTanken <> CurrentDateTanken Then
            dtpTankenDatumAb.Text = GetSetting("Cars-Management", "Settings", "TankenStartdatum", CurrentDateTanken)
            If GetSetting("Cars-Management", "Settings", "TankenEnddatum", "") = "" Then
                SaveSetting("Cars-Management", "Settings", "TankenEnddatum", DateAdd("d", -1, DateAdd("M", 1, Date.Now.ToString("MM.yyyy"))).ToString("dd.MM.yyyy"))
            End If
            dtpTankenDatumBis.Text = GetSetting("Cars-Management", "Settings", "TankenEnddatum", "")
        Else
            dtpTankenDatumAb.Text = CurrentDateTanken
            dtpTankenDatumBis.Text = DateAdd("d", -1, DateAdd("M", 1, Date.Now.ToString("MM.yyyy"))).ToString("dd.MM.yyyy")
        End If

        ' The details and the dashboard load only after both period pickers hold their ranges.
        Call LoadDetailData()
        Call ShowDashboard()

        cmdDeleteFahrtenbuchItem.Enabled = False

        ' Only when all ten tab panels are visible is the overview brought to the front and all
        ' ten hidden. Otherwise their visibility stays as it is.
        If pnlFahrtenbuch.Visible = True And pnlÜbrigeKosten.Visible = True And PnlKontakte.Visible = True And PNLTankdaten.Visible = True And pnlSchlüssel.Visible = True And pnlDokumente.Visible = True And pnlReifen.Visible = True And pnlReparaturen.Visible = True And pnlSchäden.Visible = True And pnlKalender.Visible = True Then
            PanelÜbersicht.BringToFront()
            PanelÜbersicht.Visible = True
            pnlFahrtenbuch.Visible = False
            pnlÜbrigeKosten.Visible = False
            PnlKontakte.Visible = False
            PNLTankdaten.Visible = False
            pnlSchlüssel.Visible = False
            pnlDokumente.Visible = False
            pnlReifen.Visible = False
            pnlReparaturen.Visible = False
            pnlSchäden.Visible = False
            pnlKalender.Visible = False

        End If

        ' These buttons and calendar inputs always start disabled after loading.
        cmdDeleteÜbrigeKosten.Enabled = False
        cmdDeleteDokument.Enabled = False
        cmdDokumentOpen.Enabled = False
        cmdDokumentOrdnerÖffnen.Enabled = False
        cmdDeleteTankItem.Enabled = False
        cmdDeleteKontakt.Enabled = False
        cmdSchlüsselDelete.Enabled = False
        cmdDeleteReifen.Enabled = False
        KalenderToolStripMenuItem.Enabled = False
        DTPKalenderStartDatum.Enabled = False
        DTPKalenderZeit.Enabled = False
        DTPKalenderEndZeit.Enabled = False

    End Sub

    ''' <summary>
    ''' Uses its own clsMain instance rather than MainCLS for the licence data, and calls
    ''' CheckLizenzEdition once for each of the four fields. As in the info box, Zahlung 0 shows
    ''' "Nein" and any other value "Ja".
    ''' </summary>
    Private Sub ShowDashboard()

        Dim myCLSMain As New clsMain

        ' The caption comes from label 458 in the current language; Refreshpanel redraws it.
        pnlLizenzangaben.CaptionText = MyNSLabels.GetItem(458, cSettings.SprachID)
        pnlLizenzangaben.Refreshpanel()

        txtEdition.Text = myCLSMain.CheckLizenzEdition().Edition
        txtLizenziert.Text = IIf(myCLSMain.CheckLizenzEdition().Zahlung = 0, "Nein", "Ja")
        txtFreischaltcode.Text = myCLSMain.CheckLizenzEdition().Key
        txtLizenziertAm.Text = myCLSMain.CheckLizenzEdition().RegDatum


        ' Fills the dashboard's appointment list through the shared MainCLS.
        MainCLS.ShowTermine(lvDashboardTermine)

        RibCmdÜbersicht.Checked = True

    End Sub

    ''' <summary>
    ''' Switches the vehicle fields, the image button and the tab buttons together. LoadAndResize
    ''' passes True when there are records and False when there are none.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal val As Boolean)

        BindingNavSave.Enabled = val
        cmbHersteller.Enabled = val
        cmbBaureihe.Enabled = val
        cmbKlasse.Enabled = val
        txtFarbe.Enabled = val
        cmbAufbau.Enabled = val
        cmbTüren.Enabled = val
        cmbAnzahlSitzplätze.Enabled = val
        cmbTreibstoffart.Enabled = val
        txtHubraum.Enabled = val
        txtLeistung.Enabled = val
        txtLeergewicht.Enabled = val
        txtGesamtgewicht.Enabled = val
        txtLänge.Enabled = val
        txtBreite.Enabled = val
        txtHöhe.Enabled = val
        txtBemerkungen.Enabled = val
        txtKennzeichen.Enabled = val
        txtStammnummer.Enabled = val
        cmbMotorArt.Enabled = val
        cmbGetriebeart.Enabled = val
        txtBaujahr.Enabled = val
        txtAnschaffungsjahr.Enabled = val
        txtGarantie.Enabled = val
        DTPickerZulassung.Enabled = val
        cmbZulassungsart.Enabled = val
        cmdAddTermin.Enabled = val
        cmdSaveImage.Enabled = val
        cmdAddTermin.Enabled = val
        cmdFahrtenbuch.Enabled = val
        cmdTanken.Enabled = val
        cmdKosten.Enabled = val
        cmdSchlüssel.Enabled = val
        cmdDokumente.Enabled = val
        cmdKontakte.Enabled = val
        cmdReparaturen.Enabled = val
        cmdSchäden.Enabled = val
        cmdReifen.Enabled = val
        cmdKalender.Enabled = val

    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ResizeForm()

    End Sub

    ''' <summary>
    ''' Builds a per-vehicle XML path in the program folder from the database file name and
    ''' FahrzeugID. For example, a database at C:\Daten\Fahrzeuge.accdb with FahrzeugID 7 gives
    ''' Fahrzeuge_7_items.xml.
    ''' </summary>
    Public ReadOnly Property ItemsFile As FileInfo
        Get
            Dim DBPfad As String = MainCLS.GetDBPfad()
            ' With no backslash in the path, LastIndexOf gives -1, so the whole path is used. The
            ' ".accdb" removal is case-sensitive and applies anywhere in the name.
            Dim DBName As String = DBPfad.Substring(DBPfad.LastIndexOf("\") + 1).Replace(".accdb", "")

            Return New FileInfo( _
             Path.Combine(Application.StartupPath, DBName & "_" & FahrzeugID & "_items.xml"))

        End Get

    End Property


    Public Property TerminID As Long
        Get
            Return _TerminID
        End Get
        Set(ByVal value As Long)
            _TerminID = value
        End Set
    End Property


    Public Property CalenderSelected As Boolean
        Get
            Return _CalenderSelected
        End Get
        Set(ByVal value As Boolean)
            _CalenderSelected = value
        End Set
    End Property

    Private dt As New DataTable
    Private m_DataSet As New DataSet

    ''' <summary>
    ''' Sorting starts on column Nr, ascending.
    ''' </summary>
    Private sortColumn As String = "Nr"
    Private sortOrder As String = "ASC"

    Private data_Adapter As New System.Data.SqlClient.SqlDataAdapter


End Class
