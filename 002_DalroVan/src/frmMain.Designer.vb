Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmMain))
        ribFahrzeuge = New RibbonTab()
        RibStart = New RibbonPanel()
        RibCmdÜbersicht = New RibbonButton()
        ribPNLFahrzeuge = New RibbonPanel()
        cmdFahrzeugBasisdaten = New RibbonButton()
        cmdFahrtenbuch = New RibbonButton()
        cmdTanken = New RibbonButton()
        cmdKosten = New RibbonButton()
        ribPNLBelegeKontakte = New RibbonPanel()
        cmdSchlüssel = New RibbonButton()
        ribbtnSchlüssel = New RibbonButton()
        cmdDokumente = New RibbonButton()
        cmdKontakte = New RibbonButton()
        ribPNLSchäden = New RibbonPanel()
        cmdReparaturen = New RibbonButton()
        cmdSchäden = New RibbonButton()
        ribPNLReifen = New RibbonPanel()
        cmdReifen = New RibbonButton()
        ribCalendar = New RibbonPanel()
        cmdKalender = New RibbonButton()
        ribbon1 = New Ribbon()
        mnuEinstellungen = New RibbonOrbMenuItem()
        RibbonSeparator1 = New RibbonSeparator()
        RibDBVerwaltung = New RibbonOrbMenuItem()
        RibbonSeparator6 = New RibbonSeparator()
        RibCmdDBSichern = New RibbonButton()
        RibmnuDBVerzeichnis = New RibbonButton()
        RibCMDDBAktualisieren = New RibbonButton()
        mnuBenutzerverwaltung = New RibbonOrbMenuItem()
        mnuInfo = New RibbonOrbMenuItem()
        RibbonSeparator2 = New RibbonSeparator()
        RibLizenzierung = New RibbonOrbMenuItem()
        RibbonSeparator8 = New RibbonSeparator()
        mnuEditionBestellwebsite2 = New RibbonButton()
        RibbonSeparator3 = New RibbonSeparator()
        RibmnuPrint = New RibbonOrbMenuItem()
        RibbonSeparator4 = New RibbonSeparator()
        RibcmdPrint = New RibbonDescriptionMenuItem()
        RibcmdPrintPreview = New RibbonDescriptionMenuItem()
        RibbonSeparator5 = New RibbonSeparator()
        mnuBeenden = New RibbonButton()
        ribBtnSave = New RibbonButton()
        RibbuttonHelp = New RibbonButton()
        ribSprache = New RibbonTab()
        RibpnlSprache = New RibbonPanel()
        RibBtnlSprachen = New RibbonButtonList()
        RibBtnSprachen = New RibbonButton()
        RibBtnDeutsch = New RibbonButton()
        RibBtnEnglisch = New RibbonButton()
        lvFahrzeuge = New ListView()
        DS1 = New DataSet()
        BNNAvigator = New BindingNavigator(components)
        BindingNavigatorAddNewItem = New ToolStripButton()
        BindingNavigatorCountItem = New ToolStripLabel()
        BindingNavDelete = New ToolStripButton()
        BindingNavigatorMoveFirstItem = New ToolStripButton()
        BindingNavigatorMovePreviousItem = New ToolStripButton()
        BindingNavigatorSeparator = New ToolStripSeparator()
        BindingNavigatorPositionItem = New ToolStripTextBox()
        BindingNavigatorSeparator1 = New ToolStripSeparator()
        BindingNavigatorMoveNextItem = New ToolStripButton()
        BindingNavigatorMoveLastItem = New ToolStripButton()
        BindingNavigatorSeparator2 = New ToolStripSeparator()
        BindingNavSave = New ToolStripButton()
        dlgImageOpen = New OpenFileDialog()
        PanelÜbersicht = New Panel()
        pnlDashboardTanken = New EnhancedPanel.EnhancedPanel.PSLPanel()
        lvDashboardTanken = New ListView()
        cDashboardID = New ColumnHeader()
        cDashboardDatumZeit = New ColumnHeader()
        cDashboardKm = New ColumnHeader()
        cDashboardLiter = New ColumnHeader()
        cDashboardLiterpreis = New ColumnHeader()
        cDashboardRabatt = New ColumnHeader()
        cDashboardTotal = New ColumnHeader()
        cDashboardTreibstoffArt = New ColumnHeader()
        pnlDashboardTermine = New EnhancedPanel.EnhancedPanel.PSLPanel()
        lvDashboardTermine = New ListView()
        ColumnHeader1 = New ColumnHeader()
        ColumnHeader2 = New ColumnHeader()
        ColumnHeader3 = New ColumnHeader()
        ColumnHeader4 = New ColumnHeader()
        ColumnHeader5 = New ColumnHeader()
        pnlLizenzangaben = New EnhancedPanel.EnhancedPanel.PSLPanel()
        txtLizenziertAm = New TextBox()
        txtFreischaltcode = New TextBox()
        txtLizenziert = New TextBox()
        txtEdition = New TextBox()
        lblLizenziertAm = New Label()
        lblCode = New Label()
        lblLizenziert = New Label()
        lblEdition = New Label()
        cmdDashboardHelp = New MyXPButton.MyXPButton()
        lblTestphaseBisInfo = New TextBox()
        lblProgramminfo = New TextBox()
        lblWillkommenTitel = New Label()
        FahrzeugBasis = New Panel()
        cmdViewOldTermine = New MyXPButton.MyXPButton()
        cmdDeleteTermin = New MyXPButton.MyXPButton()
        cmdAddTermin = New MyXPButton.MyXPButton()
        cmdSaveImage = New MyXPButton.MyXPButton()
        picFahrzeug = New PictureBox()
        lvTermine = New ListView()
        colID = New ColumnHeader()
        colPrüfung = New ColumnHeader()
        colOrt = New ColumnHeader()
        colDatum = New ColumnHeader()
        colZeit = New ColumnHeader()
        txtBemerkungen = New TextBox()
        cmbAufbau = New ComboBox()
        lblNächsterTermin = New Label()
        cmbZulassungsart = New ComboBox()
        lblZulassungsart = New Label()
        DTPickerZulassung = New DateTimePicker()
        lblZulassung = New Label()
        lblGarantie = New Label()
        txtAnschaffungsjahr = New TextBox()
        lblBaujahr = New Label()
        cmbMotorArt = New ComboBox()
        lblMotorenart = New Label()
        cmbGetriebeart = New ComboBox()
        cmbHersteller = New ComboBox()
        cmbBaureihe = New ComboBox()
        cmbKlasse = New ComboBox()
        txtFarbe = New TextBox()
        cmbTüren = New ComboBox()
        cmbAnzahlSitzplätze = New ComboBox()
        cmbTreibstoffart = New ComboBox()
        txtLeistung = New TextBox()
        txtHubraum = New TextBox()
        txtGesamtgewicht = New TextBox()
        txtLeergewicht = New TextBox()
        txtHöhe = New TextBox()
        txtBreite = New TextBox()
        txtLänge = New TextBox()
        lblBemerkungen = New Label()
        lblHöhe = New Label()
        lblBreite = New Label()
        lblLänge = New Label()
        lblGesamtgewicht = New Label()
        lblLeergewicht = New Label()
        lblLeistung = New Label()
        lblHubraum = New Label()
        lblEnergieart = New Label()
        lblAnzahlSitzplätze = New Label()
        lblTüren = New Label()
        lblAufbau = New Label()
        lblFarbe = New Label()
        lblKlasse = New Label()
        lblBaureihe = New Label()
        lblHersteller = New Label()
        txtGarantie = New TextBox()
        txtBaujahr = New TextBox()
        txtStammnummer = New TextBox()
        txtKennzeichen = New TextBox()
        lblAnschaffungsjahr = New Label()
        lblGetriebeart = New Label()
        lblStammNr = New Label()
        lblKennzeichen = New Label()
        PnlKontakte = New Panel()
        cmdKontakteDruckansicht = New MyXPButton.MyXPButton()
        cmbKontaktGruppe = New ComboBox()
        lblKontaktGruppenfilter = New Label()
        cmdDeleteKontakt = New MyXPButton.MyXPButton()
        lvKontakte = New ListView()
        ID = New ColumnHeader()
        cGruppe = New ColumnHeader()
        cFirma = New ColumnHeader()
        cAnrede = New ColumnHeader()
        cName = New ColumnHeader()
        cVorname = New ColumnHeader()
        cStrasse = New ColumnHeader()
        cPLZ = New ColumnHeader()
        cOrt = New ColumnHeader()
        cLand = New ColumnHeader()
        cZusatz = New ColumnHeader()
        cTelefon1 = New ColumnHeader()
        cTelefon2 = New ColumnHeader()
        cEMail = New ColumnHeader()
        cHomepage = New ColumnHeader()
        cAktiv = New ColumnHeader()
        cmbFilterAktive = New ComboBox()
        lblFilter = New Label()
        cmdAddKontakt = New MyXPButton.MyXPButton()
        pnlFahrtenbuch = New Panel()
        cmdDeleteFahrtenbuchItem = New MyXPButton.MyXPButton()
        cmbFilterFahrt = New ComboBox()
        lblFilterFahrt = New Label()
        cmdAddFahrt = New MyXPButton.MyXPButton()
        LVFahrtenbuch = New ListView()
        cIDFahrten = New ColumnHeader()
        cNR = New ColumnHeader()
        cAbfahrtAnkuft = New ColumnHeader()
        cVB = New ColumnHeader()
        cVonKmBisKm = New ColumnHeader()
        colGefKm = New ColumnHeader()
        cFK = New ColumnHeader()
        colArt = New ColumnHeader()
        colAnlass = New ColumnHeader()
        colBemerkungen = New ColumnHeader()
        colErfassdatum = New ColumnHeader()
        colErfassZeit = New ColumnHeader()
        PNLTankdaten = New Panel()
        cmdTankenDiagram = New MyXPButton.MyXPButton()
        cmdDruckenTankenDaten = New MyXPButton.MyXPButton()
        pnlTankenTotal = New Panel()
        txtTankenVerbrauch = New Label()
        lblTankenVerbrauch = New Label()
        lblTankenTotalPreisCHF = New Label()
        lblTankenTotalRabattCHF = New Label()
        lblTankenTotalLiterpreis = New Label()
        lblTankenLiter = New Label()
        txtTankenTotalPreisTotal = New Label()
        txtTankenTotalRabatt = New Label()
        txtTankenTotalPreis = New Label()
        txtTankenTotalLiter = New Label()
        lblTankenTotal = New Label()
        dtpTankenDatumBis = New DateTimePicker()
        lblTankenBis = New Label()
        dtpTankenDatumAb = New DateTimePicker()
        lblTankenZeitraum = New Label()
        cmdDeleteTankItem = New MyXPButton.MyXPButton()
        cmdAddTankDaten = New MyXPButton.MyXPButton()
        lvTankdaten = New ListView()
        cID = New ColumnHeader()
        cNummer = New ColumnHeader()
        cDatumZeit = New ColumnHeader()
        cKMStand = New ColumnHeader()
        cLiter = New ColumnHeader()
        cLiterPreis = New ColumnHeader()
        cRabatt = New ColumnHeader()
        cTotal = New ColumnHeader()
        cMwStBeleg = New ColumnHeader()
        cTankstelle = New ColumnHeader()
        cTankOrt = New ColumnHeader()
        cTreibstoffArt = New ColumnHeader()
        cKartennummer = New ColumnHeader()
        cBemerkungen = New ColumnHeader()
        cErfassDatum = New ColumnHeader()
        cErfassZeit = New ColumnHeader()
        pnlÜbrigeKosten = New Panel()
        cmdDeleteÜbrigeKosten = New MyXPButton.MyXPButton()
        dtpBisDatum = New DateTimePicker()
        lblÜbrigeKostenZeitraumBis = New Label()
        dtpStartDatum = New DateTimePicker()
        lblZeitraum = New Label()
        cmdAddKosten = New MyXPButton.MyXPButton()
        lvÜbrigeKosten = New ListView()
        cKostenID = New ColumnHeader()
        cKstNr = New ColumnHeader()
        cKstDatum = New ColumnHeader()
        cKstArt = New ColumnHeader()
        cKstKosten = New ColumnHeader()
        cKstMwSt = New ColumnHeader()
        cKstTotal = New ColumnHeader()
        cKstIntervall = New ColumnHeader()
        cKstBisIntervall = New ColumnHeader()
        cKstBemerkungen = New ColumnHeader()
        mnuStripBottom = New MenuStrip()
        pnlDokumente = New Panel()
        cmdHelp = New MyXPButton.MyXPButton()
        cmdDokumentOrdnerÖffnen = New MyXPButton.MyXPButton()
        cmdDokumentOpen = New MyXPButton.MyXPButton()
        cmdDeleteDokument = New MyXPButton.MyXPButton()
        cmdAddDokument = New MyXPButton.MyXPButton()
        lvDokumente = New ListView()
        pnlSchlüssel = New Panel()
        cmdSchlüsselDelete = New MyXPButton.MyXPButton()
        cmdSchlüsselAdd = New MyXPButton.MyXPButton()
        lvSchlüssel = New ListView()
        cSchlüsselID = New ColumnHeader()
        cSchlüsselLaufnummer = New ColumnHeader()
        cSchlüsselFahrer = New ColumnHeader()
        cSchlüsselAnzahl = New ColumnHeader()
        cSchlüsselNr = New ColumnHeader()
        cSchlüsselAusgabeDatum = New ColumnHeader()
        cSchlüsselRückgabeDatum = New ColumnHeader()
        cSchlüsselVerloren = New ColumnHeader()
        cSchlüsselVerlorenAm = New ColumnHeader()
        cSchlüsselNeu = New ColumnHeader()
        cSchlüsselNeuErhaltenAm = New ColumnHeader()
        cSchlüsselBemerkungen = New ColumnHeader()
        pnlReifen = New Panel()
        cmdDeleteReifen = New MyXPButton.MyXPButton()
        cmdAddReifen = New MyXPButton.MyXPButton()
        lvReifen = New ListView()
        cReifenID = New ColumnHeader()
        cReifenNr = New ColumnHeader()
        cReifenEinbauDatum = New ColumnHeader()
        cReifenAusbauDatum = New ColumnHeader()
        cReifenHersteller = New ColumnHeader()
        cReifenBezeichnung = New ColumnHeader()
        cReifenLieferant = New ColumnHeader()
        cReifenTyp = New ColumnHeader()
        cReifenBreite = New ColumnHeader()
        cReifenHöhe = New ColumnHeader()
        cReifenZoll = New ColumnHeader()
        cReifenAlterZustand = New ColumnHeader()
        cReifenLagerort = New ColumnHeader()
        cReifenLaufleistung = New ColumnHeader()
        cReifenKmStandEinbau = New ColumnHeader()
        cReifenKmStandAusbau = New ColumnHeader()
        cReifenDimVorneLinks = New ColumnHeader()
        cReifenDimVorneRechts = New ColumnHeader()
        cReifenDimHintenLinks = New ColumnHeader()
        cReifenDimHintenRechts = New ColumnHeader()
        cReifenBemerkungen = New ColumnHeader()
        pnlReparaturen = New Panel()
        panelKosten = New Panel()
        Label4 = New Label()
        Label5 = New Label()
        Label6 = New Label()
        txtRepTotal = New Label()
        txtRepMwSt = New Label()
        txtRepKosten = New Label()
        Label12 = New Label()
        cmdReparaturenDruckansicht = New MyXPButton.MyXPButton()
        cmdRepDelete = New MyXPButton.MyXPButton()
        cmdRepAddNew = New MyXPButton.MyXPButton()
        lvReparaturen = New ListView()
        CRepID = New ColumnHeader()
        cRepNr = New ColumnHeader()
        cRepDatum = New ColumnHeader()
        cRepBeleg = New ColumnHeader()
        cRepKmStand = New ColumnHeader()
        cRepKosten = New ColumnHeader()
        cRepMwSt = New ColumnHeader()
        cRepTotal = New ColumnHeader()
        cRepGarage = New ColumnHeader()
        cRepBezeichnung = New ColumnHeader()
        pnlSchäden = New Panel()
        cmdSchädenDruckansicht = New MyXPButton.MyXPButton()
        ppnlSchadendetails = New EnhancedPanel.EnhancedPanel.PSLPanel()
        txtSchadenBemerkungen = New TextBox()
        txtSchadenBetrag = New TextBox()
        txtSchadenKmStand = New TextBox()
        txtSchadenNr = New TextBox()
        lblSchadenBemerkungen = New Label()
        lblSchadenBetrag = New Label()
        lblSchadenKmStand = New Label()
        lblSchadenNr = New Label()
        cmdSchadenDelete = New MyXPButton.MyXPButton()
        cmdSchadenAdd = New MyXPButton.MyXPButton()
        lvSchäden = New ListView()
        cSchadenID = New ColumnHeader()
        cSchadenNr = New ColumnHeader()
        cSchadenDatum = New ColumnHeader()
        cSchadenZeit = New ColumnHeader()
        cSchadenOrt = New ColumnHeader()
        cSchadenFahrer = New ColumnHeader()
        cSchadenKmStand = New ColumnHeader()
        cSchadenNummer = New ColumnHeader()
        cSchadenBetrag = New ColumnHeader()
        cSchadenBehoben = New ColumnHeader()
        cSchadenBehobenAm = New ColumnHeader()
        cSchadenBemerkungen = New ColumnHeader()
        picMainSkizzen = New PictureBox()
        pnlKalender = New Panel()
        Calendar = New System.Windows.Forms.Calendar.Calendar()
        lblEnde = New Label()
        DTPKalenderEndZeit = New DateTimePicker()
        lblStart = New Label()
        DTPKalenderZeit = New DateTimePicker()
        DTPKalenderStartDatum = New DateTimePicker()
        cmdMonat = New MyXPButton.MyXPButton()
        cmdWoche = New MyXPButton.MyXPButton()
        cmdTag = New MyXPButton.MyXPButton()
        MonthView = New System.Windows.Forms.Calendar.MonthView()
        MenuStrip1 = New MenuStrip()
        KalenderToolStripMenuItem = New ToolStripMenuItem()
        redTagToolStripMenuItem = New ToolStripMenuItem()
        yellowTagToolStripMenuItem = New ToolStripMenuItem()
        greenTagToolStripMenuItem = New ToolStripMenuItem()
        blueTagToolStripMenuItem = New ToolStripMenuItem()
        otherColorTagToolStripMenuItem = New ToolStripMenuItem()
        ToolStripSeparator1 = New ToolStripSeparator()
        MusterToolStripMenuItem = New ToolStripMenuItem()
        DiagonalToolStripMenuItem = New ToolStripMenuItem()
        VertikalToolStripMenuItem = New ToolStripMenuItem()
        HorizontalToolStripMenuItem = New ToolStripMenuItem()
        hatchToolStripMenuItem = New ToolStripMenuItem()
        ToolStripSeparator2 = New ToolStripSeparator()
        noneToolStripMenuItem = New ToolStripMenuItem()
        ZeitskalaToolStripMenuItem = New ToolStripMenuItem()
        mnu1Hour = New ToolStripMenuItem()
        mnu30Min = New ToolStripMenuItem()
        mnu15Min = New ToolStripMenuItem()
        mnu10Min = New ToolStripMenuItem()
        mnu6Min = New ToolStripMenuItem()
        mnu5Min = New ToolStripMenuItem()
        ToolStripSeparator3 = New ToolStripSeparator()
        selectImageToolStripMenuItem = New ToolStripMenuItem()
        BildAusrichtungToolStripMenuItem = New ToolStripMenuItem()
        northToolStripMenuItem = New ToolStripMenuItem()
        eastToolStripMenuItem = New ToolStripMenuItem()
        southToolStripMenuItem = New ToolStripMenuItem()
        westToolStripMenuItem = New ToolStripMenuItem()
        ToolStripSeparator4 = New ToolStripSeparator()
        editItemToolStripMenuItem = New ToolStripMenuItem()
        dlgFileOpen = New OpenFileDialog()
        RibbonButton1 = New RibbonButton()
        RibbonButton2 = New RibbonButton()
        HP1 = New HelpProvider()
        FBD = New FolderBrowserDialog()
        T1 = New Timer(components)
        BallTT = New CustomTooltip.BalloonToolTip()
        CType(DS1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BNNAvigator, ComponentModel.ISupportInitialize).BeginInit()
        BNNAvigator.SuspendLayout()
        PanelÜbersicht.SuspendLayout()
        pnlDashboardTanken.SuspendLayout()
        pnlDashboardTermine.SuspendLayout()
        pnlLizenzangaben.SuspendLayout()
        FahrzeugBasis.SuspendLayout()
        CType(picFahrzeug, ComponentModel.ISupportInitialize).BeginInit()
        PnlKontakte.SuspendLayout()
        pnlFahrtenbuch.SuspendLayout()
        PNLTankdaten.SuspendLayout()
        pnlTankenTotal.SuspendLayout()
        pnlÜbrigeKosten.SuspendLayout()
        pnlDokumente.SuspendLayout()
        pnlSchlüssel.SuspendLayout()
        pnlReifen.SuspendLayout()
        pnlReparaturen.SuspendLayout()
        panelKosten.SuspendLayout()
        pnlSchäden.SuspendLayout()
        ppnlSchadendetails.SuspendLayout()
        CType(picMainSkizzen, ComponentModel.ISupportInitialize).BeginInit()
        pnlKalender.SuspendLayout()
        MenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' ribFahrzeuge
        ' 
        ribFahrzeuge.Panels.Add(RibStart)
        ribFahrzeuge.Panels.Add(ribPNLFahrzeuge)
        ribFahrzeuge.Panels.Add(ribPNLBelegeKontakte)
        ribFahrzeuge.Panels.Add(ribPNLSchäden)
        ribFahrzeuge.Panels.Add(ribPNLReifen)
        ribFahrzeuge.Panels.Add(ribCalendar)
        ribFahrzeuge.Text = "Fahrzeuge"
        ' 
        ' RibStart
        ' 
        RibStart.Items.Add(RibCmdÜbersicht)
        RibStart.Text = "Übersicht"
        ' 
        ' RibCmdÜbersicht
        ' 
        RibCmdÜbersicht.Image = CType(resources.GetObject("RibCmdÜbersicht.Image"), Image)
        RibCmdÜbersicht.SmallImage = CType(resources.GetObject("RibCmdÜbersicht.SmallImage"), Image)
        RibCmdÜbersicht.Text = "Übersicht"
        ' 
        ' ribPNLFahrzeuge
        ' 
        ribPNLFahrzeuge.Items.Add(cmdFahrzeugBasisdaten)
        ribPNLFahrzeuge.Items.Add(cmdFahrtenbuch)
        ribPNLFahrzeuge.Items.Add(cmdTanken)
        ribPNLFahrzeuge.Items.Add(cmdKosten)
        ribPNLFahrzeuge.Text = "Fahrzeuge"
        ' 
        ' cmdFahrzeugBasisdaten
        ' 
        cmdFahrzeugBasisdaten.Image = CType(resources.GetObject("cmdFahrzeugBasisdaten.Image"), Image)
        cmdFahrzeugBasisdaten.SmallImage = CType(resources.GetObject("cmdFahrzeugBasisdaten.SmallImage"), Image)
        cmdFahrzeugBasisdaten.Text = "Fahrzeug Basisdaten"
        ' 
        ' cmdFahrtenbuch
        ' 
        cmdFahrtenbuch.Image = CType(resources.GetObject("cmdFahrtenbuch.Image"), Image)
        cmdFahrtenbuch.SmallImage = CType(resources.GetObject("cmdFahrtenbuch.SmallImage"), Image)
        cmdFahrtenbuch.Text = "Fahrtenbuch"
        ' 
        ' cmdTanken
        ' 
        cmdTanken.Image = CType(resources.GetObject("cmdTanken.Image"), Image)
        cmdTanken.SmallImage = CType(resources.GetObject("cmdTanken.SmallImage"), Image)
        cmdTanken.Text = "Tank-Daten"
        ' 
        ' cmdKosten
        ' 
        cmdKosten.Image = CType(resources.GetObject("cmdKosten.Image"), Image)
        cmdKosten.SmallImage = CType(resources.GetObject("cmdKosten.SmallImage"), Image)
        cmdKosten.Text = "Diverse Kosten"
        ' 
        ' ribPNLBelegeKontakte
        ' 
        ribPNLBelegeKontakte.Items.Add(cmdSchlüssel)
        ribPNLBelegeKontakte.Items.Add(cmdDokumente)
        ribPNLBelegeKontakte.Items.Add(cmdKontakte)
        ribPNLBelegeKontakte.Text = "Belege / Kontakte"
        ' 
        ' cmdSchlüssel
        ' 
        cmdSchlüssel.DropDownItems.Add(ribbtnSchlüssel)
        cmdSchlüssel.Image = CType(resources.GetObject("cmdSchlüssel.Image"), Image)
        cmdSchlüssel.SmallImage = CType(resources.GetObject("cmdSchlüssel.SmallImage"), Image)
        cmdSchlüssel.Text = "Schlüssel Verwaltung"
        ' 
        ' ribbtnSchlüssel
        ' 
        ribbtnSchlüssel.Image = CType(resources.GetObject("ribbtnSchlüssel.Image"), Image)
        ribbtnSchlüssel.SmallImage = CType(resources.GetObject("ribbtnSchlüssel.SmallImage"), Image)
        ' 
        ' cmdDokumente
        ' 
        cmdDokumente.Image = CType(resources.GetObject("cmdDokumente.Image"), Image)
        cmdDokumente.SmallImage = CType(resources.GetObject("cmdDokumente.SmallImage"), Image)
        cmdDokumente.Text = "Dokumente"
        ' 
        ' cmdKontakte
        ' 
        cmdKontakte.Image = CType(resources.GetObject("cmdKontakte.Image"), Image)
        cmdKontakte.SmallImage = CType(resources.GetObject("cmdKontakte.SmallImage"), Image)
        cmdKontakte.Text = "Kontakte"
        ' 
        ' ribPNLSchäden
        ' 
        ribPNLSchäden.Items.Add(cmdReparaturen)
        ribPNLSchäden.Items.Add(cmdSchäden)
        ribPNLSchäden.Text = "Abnutzung / Schäden"
        ' 
        ' cmdReparaturen
        ' 
        cmdReparaturen.Image = CType(resources.GetObject("cmdReparaturen.Image"), Image)
        cmdReparaturen.SmallImage = CType(resources.GetObject("cmdReparaturen.SmallImage"), Image)
        cmdReparaturen.Text = "Reparaturen"
        ' 
        ' cmdSchäden
        ' 
        cmdSchäden.Image = CType(resources.GetObject("cmdSchäden.Image"), Image)
        cmdSchäden.SmallImage = CType(resources.GetObject("cmdSchäden.SmallImage"), Image)
        cmdSchäden.Text = "Schäden"
        ' 
        ' ribPNLReifen
        ' 
        ribPNLReifen.Items.Add(cmdReifen)
        ribPNLReifen.Text = "Reifen / Zubehör"
        ' 
        ' cmdReifen
        ' 
        cmdReifen.Image = CType(resources.GetObject("cmdReifen.Image"), Image)
        cmdReifen.SmallImage = CType(resources.GetObject("cmdReifen.SmallImage"), Image)
        cmdReifen.Text = "Reifen"
        ' 
        ' ribCalendar
        ' 
        ribCalendar.Items.Add(cmdKalender)
        ribCalendar.Text = "Kalender"
        ' 
        ' cmdKalender
        ' 
        cmdKalender.Image = CType(resources.GetObject("cmdKalender.Image"), Image)
        cmdKalender.SmallImage = CType(resources.GetObject("cmdKalender.SmallImage"), Image)
        ' 
        ' ribbon1
        ' 
        BallTT.SetBalloonText(ribbon1, Nothing)
        ribbon1.Font = New Font("Segoe UI", 9F)
        ribbon1.Location = New Point(0, 24)
        ribbon1.Minimized = False
        ribbon1.Name = "ribbon1"
        ' 
        ' 
        ' 
        ribbon1.OrbDropDown.BorderRoundness = 8
        ribbon1.OrbDropDown.Location = New Point(0, 0)
        ribbon1.OrbDropDown.MenuItems.Add(mnuEinstellungen)
        ribbon1.OrbDropDown.MenuItems.Add(RibbonSeparator1)
        ribbon1.OrbDropDown.MenuItems.Add(RibDBVerwaltung)
        ribbon1.OrbDropDown.MenuItems.Add(mnuBenutzerverwaltung)
        ribbon1.OrbDropDown.MenuItems.Add(mnuInfo)
        ribbon1.OrbDropDown.MenuItems.Add(RibbonSeparator2)
        ribbon1.OrbDropDown.MenuItems.Add(RibLizenzierung)
        ribbon1.OrbDropDown.MenuItems.Add(RibbonSeparator3)
        ribbon1.OrbDropDown.MenuItems.Add(RibmnuPrint)
        ribbon1.OrbDropDown.MenuItems.Add(RibbonSeparator5)
        ribbon1.OrbDropDown.MenuItems.Add(mnuBeenden)
        ribbon1.OrbDropDown.Name = ""
        ribbon1.OrbDropDown.Size = New Size(527, 392)
        ribbon1.OrbDropDown.TabIndex = 0
        ribbon1.OrbImage = Nothing
        ribbon1.OrbStyle = CType(2, RibbonOrbStyle)
        ribbon1.OrbText = "Menü"
        ' 
        ' 
        ' 
        ribbon1.QuickAcessToolbar.Image = CType(resources.GetObject("ribbon1.QuickAcessToolbar.Image"), Image)
        ribbon1.QuickAcessToolbar.Items.Add(ribBtnSave)
        ribbon1.QuickAcessToolbar.Items.Add(RibbuttonHelp)
        ribbon1.RibbonTabFont = New Font("Trebuchet MS", 9F)
        ribbon1.Size = New Size(1867, 145)
        ribbon1.TabIndex = 13
        ribbon1.Tabs.Add(ribFahrzeuge)
        ribbon1.Tabs.Add(ribSprache)
        ribbon1.TabsMargin = New Padding(12, 26, 20, 0)
        ribbon1.Text = "ribbon1"
        ribbon1.ThemeColor = RibbonTheme.Blue
        ' 
        ' mnuEinstellungen
        ' 
        mnuEinstellungen.DropDownArrowDirection = RibbonArrowDirection.Left
        mnuEinstellungen.Image = CType(resources.GetObject("mnuEinstellungen.Image"), Image)
        mnuEinstellungen.SmallImage = CType(resources.GetObject("mnuEinstellungen.SmallImage"), Image)
        mnuEinstellungen.Text = "Einstellungen"
        ' 
        ' RibDBVerwaltung
        ' 
        RibDBVerwaltung.DropDownArrowDirection = RibbonArrowDirection.Left
        RibDBVerwaltung.DropDownItems.Add(RibbonSeparator6)
        RibDBVerwaltung.DropDownItems.Add(RibCmdDBSichern)
        RibDBVerwaltung.DropDownItems.Add(RibmnuDBVerzeichnis)
        RibDBVerwaltung.DropDownItems.Add(RibCMDDBAktualisieren)
        RibDBVerwaltung.Image = CType(resources.GetObject("RibDBVerwaltung.Image"), Image)
        RibDBVerwaltung.SmallImage = CType(resources.GetObject("RibDBVerwaltung.SmallImage"), Image)
        RibDBVerwaltung.Style = RibbonButtonStyle.SplitDropDown
        RibDBVerwaltung.Text = "Datenbank Verwaltung"
        ' 
        ' RibbonSeparator6
        ' 
        RibbonSeparator6.Text = "Datenbank Verwaltungsfunktionen"
        RibbonSeparator6.ToolTip = resources.GetString("RibbonSeparator6.ToolTip")
        RibbonSeparator6.ToolTipTitle = "Hinweise zur Datenbank-Verwaltung"
        ' 
        ' RibCmdDBSichern
        ' 
        RibCmdDBSichern.DropDownArrowDirection = RibbonArrowDirection.Left
        RibCmdDBSichern.Image = CType(resources.GetObject("RibCmdDBSichern.Image"), Image)
        RibCmdDBSichern.SmallImage = CType(resources.GetObject("RibCmdDBSichern.SmallImage"), Image)
        RibCmdDBSichern.Text = "Datenbank sichern"
        RibCmdDBSichern.ToolTip = "Sichern Sie die Arbeitsdatenbank in ein Verzeichnis Ihrer Wahl"
        RibCmdDBSichern.ToolTipTitle = "Hilfe"
        ' 
        ' RibmnuDBVerzeichnis
        ' 
        RibmnuDBVerzeichnis.DropDownArrowDirection = RibbonArrowDirection.Left
        RibmnuDBVerzeichnis.Image = CType(resources.GetObject("RibmnuDBVerzeichnis.Image"), Image)
        RibmnuDBVerzeichnis.SmallImage = CType(resources.GetObject("RibmnuDBVerzeichnis.SmallImage"), Image)
        RibmnuDBVerzeichnis.Text = "Datenbankverzeichnis öffnen"
        RibmnuDBVerzeichnis.ToolTip = "Pfad zur Datenbank öffnen"
        RibmnuDBVerzeichnis.ToolTipTitle = "Hilfe"
        ' 
        ' RibCMDDBAktualisieren
        ' 
        RibCMDDBAktualisieren.DropDownArrowDirection = RibbonArrowDirection.Left
        RibCMDDBAktualisieren.Image = CType(resources.GetObject("RibCMDDBAktualisieren.Image"), Image)
        RibCMDDBAktualisieren.SmallImage = CType(resources.GetObject("RibCMDDBAktualisieren.SmallImage"), Image)
        RibCMDDBAktualisieren.Text = "Datenbank aktualisieren"
        ' 
        ' mnuBenutzerverwaltung
        ' 
        mnuBenutzerverwaltung.DropDownArrowDirection = RibbonArrowDirection.Left
        mnuBenutzerverwaltung.Image = CType(resources.GetObject("mnuBenutzerverwaltung.Image"), Image)
        mnuBenutzerverwaltung.SmallImage = CType(resources.GetObject("mnuBenutzerverwaltung.SmallImage"), Image)
        mnuBenutzerverwaltung.Text = "Benutzerverwaltung"
        ' 
        ' mnuInfo
        ' 
        mnuInfo.DropDownArrowDirection = RibbonArrowDirection.Left
        mnuInfo.Image = CType(resources.GetObject("mnuInfo.Image"), Image)
        mnuInfo.SmallImage = CType(resources.GetObject("mnuInfo.SmallImage"), Image)
        mnuInfo.Text = "Info über das Programm"
        ' 
        ' RibLizenzierung
        ' 
        RibLizenzierung.DropDownArrowDirection = RibbonArrowDirection.Left
        RibLizenzierung.DropDownItems.Add(RibbonSeparator8)
        RibLizenzierung.DropDownItems.Add(mnuEditionBestellwebsite2)
        RibLizenzierung.Image = CType(resources.GetObject("RibLizenzierung.Image"), Image)
        RibLizenzierung.SmallImage = CType(resources.GetObject("RibLizenzierung.SmallImage"), Image)
        RibLizenzierung.Style = RibbonButtonStyle.SplitDropDown
        RibLizenzierung.Text = "Lizenzierung"
        ' 
        ' RibbonSeparator8
        ' 
        RibbonSeparator8.Text = "Lizenzierung"
        RibbonSeparator8.ToolTip = "PrivaVio Lizenzieren"
        RibbonSeparator8.ToolTipTitle = "PrivaVio-Lizenzierung"
        ' 
        ' mnuEditionBestellwebsite2
        ' 
        mnuEditionBestellwebsite2.DropDownArrowDirection = RibbonArrowDirection.Left
        mnuEditionBestellwebsite2.Image = CType(resources.GetObject("mnuEditionBestellwebsite2.Image"), Image)
        mnuEditionBestellwebsite2.SmallImage = CType(resources.GetObject("mnuEditionBestellwebsite2.SmallImage"), Image)
        mnuEditionBestellwebsite2.Text = "Edition bestellen"
        ' 
        ' RibmnuPrint
        ' 
        RibmnuPrint.DropDownArrowDirection = RibbonArrowDirection.Left
        RibmnuPrint.DropDownItems.Add(RibbonSeparator4)
        RibmnuPrint.DropDownItems.Add(RibcmdPrint)
        RibmnuPrint.DropDownItems.Add(RibcmdPrintPreview)
        RibmnuPrint.Image = CType(resources.GetObject("RibmnuPrint.Image"), Image)
        RibmnuPrint.SmallImage = CType(resources.GetObject("RibmnuPrint.SmallImage"), Image)
        RibmnuPrint.Style = RibbonButtonStyle.SplitDropDown
        RibmnuPrint.Text = "Gesammte Auswertung drucken"
        ' 
        ' RibbonSeparator4
        ' 
        RibbonSeparator4.Text = "Vorschau und Drucken der Auswertung"
        ' 
        ' RibcmdPrint
        ' 
        RibcmdPrint.Description = "Drucken der Gesammtauswertung ohne Vorschau"
        RibcmdPrint.DescriptionBounds = New Rectangle(46, 47, 214, 28)
        RibcmdPrint.DropDownArrowDirection = RibbonArrowDirection.Left
        RibcmdPrint.Image = CType(resources.GetObject("RibcmdPrint.Image"), Image)
        RibcmdPrint.SmallImage = CType(resources.GetObject("RibcmdPrint.SmallImage"), Image)
        RibcmdPrint.Text = "Drucken"
        ' 
        ' RibcmdPrintPreview
        ' 
        RibcmdPrintPreview.Description = "Druckvorschau der gesammten Auswertung"
        RibcmdPrintPreview.DescriptionBounds = New Rectangle(46, 100, 214, 28)
        RibcmdPrintPreview.DropDownArrowDirection = RibbonArrowDirection.Left
        RibcmdPrintPreview.Image = CType(resources.GetObject("RibcmdPrintPreview.Image"), Image)
        RibcmdPrintPreview.SmallImage = CType(resources.GetObject("RibcmdPrintPreview.SmallImage"), Image)
        RibcmdPrintPreview.Text = "Druckvorschau"
        ' 
        ' mnuBeenden
        ' 
        mnuBeenden.Image = CType(resources.GetObject("mnuBeenden.Image"), Image)
        mnuBeenden.SmallImage = CType(resources.GetObject("mnuBeenden.SmallImage"), Image)
        mnuBeenden.Text = "Beenden"
        ' 
        ' ribBtnSave
        ' 
        ribBtnSave.Image = CType(resources.GetObject("ribBtnSave.Image"), Image)
        ribBtnSave.MaxSizeMode = RibbonElementSizeMode.Compact
        ribBtnSave.SmallImage = CType(resources.GetObject("ribBtnSave.SmallImage"), Image)
        ' 
        ' RibbuttonHelp
        ' 
        RibbuttonHelp.Image = CType(resources.GetObject("RibbuttonHelp.Image"), Image)
        RibbuttonHelp.MaxSizeMode = RibbonElementSizeMode.Compact
        RibbuttonHelp.SmallImage = CType(resources.GetObject("RibbuttonHelp.SmallImage"), Image)
        RibbuttonHelp.Text = ""
        ' 
        ' ribSprache
        ' 
        ribSprache.Panels.Add(RibpnlSprache)
        ribSprache.Text = "Sprache"
        ' 
        ' RibpnlSprache
        ' 
        RibpnlSprache.Items.Add(RibBtnlSprachen)
        RibpnlSprache.Text = "Sprachauswahl"
        ' 
        ' RibBtnlSprachen
        ' 
        RibBtnlSprachen.Buttons.Add(RibBtnSprachen)
        RibBtnlSprachen.ButtonsSizeMode = RibbonElementSizeMode.Large
        RibBtnlSprachen.DropDownItems.Add(RibBtnDeutsch)
        RibBtnlSprachen.DropDownItems.Add(RibBtnEnglisch)
        RibBtnlSprachen.FlowToBottom = False
        RibBtnlSprachen.ItemsSizeInDropwDownMode = New Size(7, 5)
        RibBtnlSprachen.ToolTip = "Wählen Sie die Sprache mit Klick auf Pfeil nach unten"
        RibBtnlSprachen.ToolTipTitle = "Sprache wählen"
        ' 
        ' RibBtnSprachen
        ' 
        RibBtnSprachen.DropDownResizable = True
        RibBtnSprachen.Image = CType(resources.GetObject("RibBtnSprachen.Image"), Image)
        RibBtnSprachen.SmallImage = CType(resources.GetObject("RibBtnSprachen.SmallImage"), Image)
        RibBtnSprachen.Text = "Sprachen"
        ' 
        ' RibBtnDeutsch
        ' 
        RibBtnDeutsch.Image = CType(resources.GetObject("RibBtnDeutsch.Image"), Image)
        RibBtnDeutsch.SmallImage = CType(resources.GetObject("RibBtnDeutsch.SmallImage"), Image)
        RibBtnDeutsch.Text = "Deutsch"
        RibBtnDeutsch.ToolTip = "Ändern Sie die Sprache nach deutsch"
        RibBtnDeutsch.ToolTipTitle = "Hinweis"
        ' 
        ' RibBtnEnglisch
        ' 
        RibBtnEnglisch.Image = CType(resources.GetObject("RibBtnEnglisch.Image"), Image)
        RibBtnEnglisch.SmallImage = CType(resources.GetObject("RibBtnEnglisch.SmallImage"), Image)
        RibBtnEnglisch.Text = "Englisch"
        RibBtnEnglisch.ToolTip = "Ändern Sie die Sprache nach Englisch"
        RibBtnEnglisch.ToolTipTitle = "Hinweis"
        ' 
        ' lvFahrzeuge
        ' 
        BallTT.SetBalloonText(lvFahrzeuge, Nothing)
        lvFahrzeuge.FullRowSelect = True
        lvFahrzeuge.HideSelection = False
        lvFahrzeuge.Location = New Point(-18, 196)
        lvFahrzeuge.MultiSelect = False
        lvFahrzeuge.Name = "lvFahrzeuge"
        lvFahrzeuge.Size = New Size(156, 420)
        lvFahrzeuge.TabIndex = 15
        lvFahrzeuge.UseCompatibleStateImageBehavior = False
        ' 
        ' DS1
        ' 
        DS1.DataSetName = "DS"
        ' 
        ' BNNAvigator
        ' 
        BNNAvigator.AddNewItem = BindingNavigatorAddNewItem
        BallTT.SetBalloonText(BNNAvigator, Nothing)
        BNNAvigator.CountItem = BindingNavigatorCountItem
        BNNAvigator.DeleteItem = BindingNavDelete
        BNNAvigator.Dock = DockStyle.None
        BNNAvigator.Items.AddRange(New ToolStripItem() {BindingNavigatorMoveFirstItem, BindingNavigatorMovePreviousItem, BindingNavigatorSeparator, BindingNavigatorPositionItem, BindingNavigatorCountItem, BindingNavigatorSeparator1, BindingNavigatorMoveNextItem, BindingNavigatorMoveLastItem, BindingNavigatorSeparator2, BindingNavigatorAddNewItem, BindingNavDelete, BindingNavSave})
        BNNAvigator.Location = New Point(3, 668)
        BNNAvigator.MoveFirstItem = BindingNavigatorMoveFirstItem
        BNNAvigator.MoveLastItem = BindingNavigatorMoveLastItem
        BNNAvigator.MoveNextItem = BindingNavigatorMoveNextItem
        BNNAvigator.MovePreviousItem = BindingNavigatorMovePreviousItem
        BNNAvigator.Name = "BNNAvigator"
        BNNAvigator.PositionItem = BindingNavigatorPositionItem
        BNNAvigator.Size = New Size(287, 25)
        BNNAvigator.TabIndex = 63
        ' 
        ' BindingNavigatorAddNewItem
        ' 
        BindingNavigatorAddNewItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), Image)
        BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorAddNewItem.Size = New Size(23, 22)
        BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        ' 
        ' BindingNavigatorCountItem
        ' 
        BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        BindingNavigatorCountItem.Size = New Size(44, 22)
        BindingNavigatorCountItem.Text = "von {0}"
        BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        ' 
        ' BindingNavDelete
        ' 
        BindingNavDelete.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavDelete.Image = CType(resources.GetObject("BindingNavDelete.Image"), Image)
        BindingNavDelete.Name = "BindingNavDelete"
        BindingNavDelete.RightToLeftAutoMirrorImage = True
        BindingNavDelete.Size = New Size(23, 22)
        BindingNavDelete.Text = "Löschen"
        ' 
        ' BindingNavigatorMoveFirstItem
        ' 
        BindingNavigatorMoveFirstItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), Image)
        BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveFirstItem.Size = New Size(23, 22)
        BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        ' 
        ' BindingNavigatorMovePreviousItem
        ' 
        BindingNavigatorMovePreviousItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), Image)
        BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMovePreviousItem.Size = New Size(23, 22)
        BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        ' 
        ' BindingNavigatorSeparator
        ' 
        BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        BindingNavigatorSeparator.Size = New Size(6, 25)
        ' 
        ' BindingNavigatorPositionItem
        ' 
        BindingNavigatorPositionItem.AccessibleName = "Position"
        BindingNavigatorPositionItem.AutoSize = False
        BindingNavigatorPositionItem.Font = New Font("Segoe UI", 9F)
        BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        BindingNavigatorPositionItem.Size = New Size(50, 23)
        BindingNavigatorPositionItem.Text = "0"
        BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        ' 
        ' BindingNavigatorSeparator1
        ' 
        BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        BindingNavigatorSeparator1.Size = New Size(6, 25)
        ' 
        ' BindingNavigatorMoveNextItem
        ' 
        BindingNavigatorMoveNextItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), Image)
        BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveNextItem.Size = New Size(23, 22)
        BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        ' 
        ' BindingNavigatorMoveLastItem
        ' 
        BindingNavigatorMoveLastItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), Image)
        BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveLastItem.Size = New Size(23, 22)
        BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        ' 
        ' BindingNavigatorSeparator2
        ' 
        BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        BindingNavigatorSeparator2.Size = New Size(6, 25)
        ' 
        ' BindingNavSave
        ' 
        BindingNavSave.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavSave.Image = CType(resources.GetObject("BindingNavSave.Image"), Image)
        BindingNavSave.ImageTransparentColor = Color.Magenta
        BindingNavSave.Name = "BindingNavSave"
        BindingNavSave.Size = New Size(23, 22)
        ' 
        ' PanelÜbersicht
        ' 
        BallTT.SetBalloonText(PanelÜbersicht, Nothing)
        PanelÜbersicht.Controls.Add(pnlDashboardTanken)
        PanelÜbersicht.Controls.Add(pnlDashboardTermine)
        PanelÜbersicht.Controls.Add(pnlLizenzangaben)
        PanelÜbersicht.Controls.Add(cmdDashboardHelp)
        PanelÜbersicht.Controls.Add(lblTestphaseBisInfo)
        PanelÜbersicht.Controls.Add(lblProgramminfo)
        PanelÜbersicht.Controls.Add(lblWillkommenTitel)
        PanelÜbersicht.Location = New Point(147, 255)
        PanelÜbersicht.Name = "PanelÜbersicht"
        PanelÜbersicht.Size = New Size(173, 127)
        PanelÜbersicht.TabIndex = 80
        ' 
        ' pnlDashboardTanken
        ' 
        BallTT.SetBalloonText(pnlDashboardTanken, Nothing)
        pnlDashboardTanken.BorderColor = SystemColors.ActiveCaption
        pnlDashboardTanken.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundRectangle
        pnlDashboardTanken.CaptionBeginColor = SystemColors.GradientActiveCaption
        pnlDashboardTanken.CaptionEndColor = SystemColors.ButtonHighlight
        pnlDashboardTanken.CaptionGradientDirection = Drawing2D.LinearGradientMode.Vertical
        pnlDashboardTanken.CaptionHeight = 22
        pnlDashboardTanken.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        pnlDashboardTanken.CaptionText = "Letzten 5 Tankeinträge"
        pnlDashboardTanken.CaptionVisible = True
        pnlDashboardTanken.Controls.Add(lvDashboardTanken)
        pnlDashboardTanken.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        pnlDashboardTanken.GradientDirection = Drawing2D.LinearGradientMode.Vertical
        pnlDashboardTanken.GradientEnd = SystemColors.ControlLight
        pnlDashboardTanken.GradientStart = SystemColors.Window
        pnlDashboardTanken.Location = New Point(19, 252)
        pnlDashboardTanken.Name = "pnlDashboardTanken"
        pnlDashboardTanken.PanelIcon = Nothing
        pnlDashboardTanken.PanelIconVisible = False
        pnlDashboardTanken.Size = New Size(471, 156)
        pnlDashboardTanken.TabIndex = 90
        pnlDashboardTanken.TextAntialias = True
        ' 
        ' lvDashboardTanken
        ' 
        lvDashboardTanken.Activation = ItemActivation.OneClick
        BallTT.SetBalloonText(lvDashboardTanken, Nothing)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
