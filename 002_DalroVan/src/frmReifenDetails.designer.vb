<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReifenDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReifenDetails))
        Me.BallTT = New CustomTooltip.BalloonToolTip()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dtpEinbauDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblHersteller = New System.Windows.Forms.Label()
        Me.lblAusbauDatum = New System.Windows.Forms.Label()
        Me.cmbHersteller = New System.Windows.Forms.ComboBox()
        Me.lblBezeichnung = New System.Windows.Forms.Label()
        Me.txtBezeichnung = New System.Windows.Forms.TextBox()
        Me.lblLieferant = New System.Windows.Forms.Label()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtLieferant = New System.Windows.Forms.TextBox()
        Me.lblReifentyp = New System.Windows.Forms.Label()
        Me.cmbReifentyp = New System.Windows.Forms.ComboBox()
        Me.lblReifenBreite = New System.Windows.Forms.Label()
        Me.cmbReifenBreite = New System.Windows.Forms.ComboBox()
        Me.lblAlterZustand = New System.Windows.Forms.Label()
        Me.cmbZustand = New System.Windows.Forms.ComboBox()
        Me.lblLagerort = New System.Windows.Forms.Label()
        Me.cmbLagerort = New System.Windows.Forms.ComboBox()
        Me.lblKmStandEinbau = New System.Windows.Forms.Label()
        Me.txtKmStandEinbau = New System.Windows.Forms.TextBox()
        Me.lblKmStandAusbau = New System.Windows.Forms.Label()
        Me.txtKmStandAusbau = New System.Windows.Forms.TextBox()
        Me.lblLaufleistung = New System.Windows.Forms.Label()
        Me.txtLaufleistung = New System.Windows.Forms.TextBox()
        Me.lblVorneLinks = New System.Windows.Forms.Label()
        Me.lblProfil = New System.Windows.Forms.Label()
        Me.txtVorneLinks = New System.Windows.Forms.TextBox()
        Me.lblVorneRechts = New System.Windows.Forms.Label()
        Me.txtVorneRechts = New System.Windows.Forms.TextBox()
        Me.lblHintenLinks = New System.Windows.Forms.Label()
        Me.txtHintenLinks = New System.Windows.Forms.TextBox()
        Me.lblHintenRechts = New System.Windows.Forms.Label()
        Me.txtHintenRechts = New System.Windows.Forms.TextBox()
        Me.lblReifenHöhe = New System.Windows.Forms.Label()
        Me.cmbReifenHöhe = New System.Windows.Forms.ComboBox()
        Me.lblReifenZoll = New System.Windows.Forms.Label()
        Me.cmbReifenZoll = New System.Windows.Forms.ComboBox()
        Me.txtBemerkungen = New RichTextBoxEx.RichTextBoxEx()
        Me.cmdReifenLagerorteVerwaltung = New MyXPButton.MyXPButton()
        Me.cmdReifenHerstellerVerwalten = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdHelp = New MyXPButton.MyXPButton()
        Me.lblEingebaut = New System.Windows.Forms.Label()
        Me.lblAusgebaut = New System.Windows.Forms.Label()
        Me.chkEingebaut = New System.Windows.Forms.CheckBox()
        Me.chkAusgebaut = New System.Windows.Forms.CheckBox()
        Me.dtpAusbauDatum = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'BallTT
        '
        Me.BallTT.BackColor = System.Drawing.SystemColors.Info
        Me.BallTT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BallTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BallTT.Title = "Hinweis"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblDatum, Nothing)
        Me.lblDatum.Location = New System.Drawing.Point(13, 30)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(90, 15)
        Me.lblDatum.TabIndex = 0
        Me.lblDatum.Text = "Einbau-Datum:"
        '
        'dtpEinbauDatum
        '
        Me.BallTT.SetBalloonText(Me.dtpEinbauDatum, Nothing)
        Me.dtpEinbauDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpEinbauDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEinbauDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtpEinbauDatum.Location = New System.Drawing.Point(126, 25)
        Me.dtpEinbauDatum.Name = "dtpEinbauDatum"
        Me.dtpEinbauDatum.Size = New System.Drawing.Size(105, 21)
        Me.dtpEinbauDatum.TabIndex = 1
        Me.dtpEinbauDatum.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'lblHersteller
        '
        Me.lblHersteller.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHersteller, Nothing)
        Me.lblHersteller.Location = New System.Drawing.Point(13, 55)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.Size = New System.Drawing.Size(64, 15)
        Me.lblHersteller.TabIndex = 12
        Me.lblHersteller.Text = "Hersteller:"
        '
        'lblAusbauDatum
        '
        Me.lblAusbauDatum.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAusbauDatum, Nothing)
        Me.lblAusbauDatum.Location = New System.Drawing.Point(298, 30)
        Me.lblAusbauDatum.Name = "lblAusbauDatum"
        Me.lblAusbauDatum.Size = New System.Drawing.Size(93, 15)
        Me.lblAusbauDatum.TabIndex = 13
        Me.lblAusbauDatum.Text = "Ausbau-Datum:"
        '
        'cmbHersteller
        '
        Me.BallTT.SetBalloonText(Me.cmbHersteller, Nothing)
        Me.cmbHersteller.FormattingEnabled = True
        Me.cmbHersteller.Location = New System.Drawing.Point(126, 52)
        Me.cmbHersteller.Name = "cmbHersteller"
        Me.cmbHersteller.Size = New System.Drawing.Size(143, 23)
        Me.cmbHersteller.TabIndex = 3
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBezeichnung, Nothing)
        Me.lblBezeichnung.Location = New System.Drawing.Point(13, 80)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.Size = New System.Drawing.Size(81, 15)
        Me.lblBezeichnung.TabIndex = 16
        Me.lblBezeichnung.Text = "Bezeichnung:"
        '
        'txtBezeichnung
        '
        Me.BallTT.SetBalloonText(Me.txtBezeichnung, Nothing)
        Me.txtBezeichnung.Location = New System.Drawing.Point(126, 77)
        Me.txtBezeichnung.MaxLength = 150
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Size = New System.Drawing.Size(175, 21)
        Me.txtBezeichnung.TabIndex = 5
        '
        'lblLieferant
        '
        Me.lblLieferant.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLieferant, Nothing)
        Me.lblLieferant.Location = New System.Drawing.Point(13, 103)
        Me.lblLieferant.Name = "lblLieferant"
        Me.lblLieferant.Size = New System.Drawing.Size(108, 15)
        Me.lblLieferant.TabIndex = 18
        Me.lblLieferant.Text = "Lieferant / Garage:"
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBemerkungen, Nothing)
        Me.lblBemerkungen.Location = New System.Drawing.Point(12, 386)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.Size = New System.Drawing.Size(88, 15)
        Me.lblBemerkungen.TabIndex = 20
        Me.lblBemerkungen.Text = "Bemerkungen:"
        '
        'txtLieferant
        '
        Me.txtLieferant.AcceptsTab = True
        Me.BallTT.SetBalloonText(Me.txtLieferant, Nothing)
        Me.txtLieferant.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLieferant.Location = New System.Drawing.Point(126, 102)
        Me.txtLieferant.Multiline = True
        Me.txtLieferant.Name = "txtLieferant"
        Me.txtLieferant.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLieferant.Size = New System.Drawing.Size(378, 87)
        Me.txtLieferant.TabIndex = 6
        '
        'lblReifentyp
        '
        Me.lblReifentyp.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblReifentyp, Nothing)
        Me.lblReifentyp.Location = New System.Drawing.Point(13, 197)
        Me.lblReifentyp.Name = "lblReifentyp"
        Me.lblReifentyp.Size = New System.Drawing.Size(61, 15)
        Me.lblReifentyp.TabIndex = 73
        Me.lblReifentyp.Text = "Reifentyp:"
        '
        'cmbReifentyp
        '
        Me.BallTT.SetBalloonText(Me.cmbReifentyp, Nothing)
        Me.cmbReifentyp.FormattingEnabled = True
        Me.cmbReifentyp.Items.AddRange(New Object() {"", "Sommer", "Winter", "Ganzjahres", "Off-Road", "LKW"})
        Me.cmbReifentyp.Location = New System.Drawing.Point(127, 191)
        Me.cmbReifentyp.Name = "cmbReifentyp"
        Me.cmbReifentyp.Size = New System.Drawing.Size(143, 23)
        Me.cmbReifentyp.TabIndex = 7
        '
        'lblReifenBreite
        '
        Me.lblReifenBreite.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblReifenBreite, Nothing)
        Me.lblReifenBreite.Location = New System.Drawing.Point(13, 224)
        Me.lblReifenBreite.Name = "lblReifenBreite"
        Me.lblReifenBreite.Size = New System.Drawing.Size(77, 15)
        Me.lblReifenBreite.TabIndex = 75
        Me.lblReifenBreite.Text = "Reifenbreite:"
        '
        'cmbReifenBreite
        '
        Me.BallTT.SetBalloonText(Me.cmbReifenBreite, Nothing)
        Me.cmbReifenBreite.FormattingEnabled = True
        Me.cmbReifenBreite.Items.AddRange(New Object() {"115", "125", "130", "135", "140", "145", "150", "155", "165", "175", "180", "185", "190", "195", "200", "205", "210", "215", "220", "225", "235", "240", "245", "255", "265", "275", "285", "295", "305", "315", "325", "335", "345", "355", "475", "500", "525", "550", "640"})
        Me.cmbReifenBreite.Location = New System.Drawing.Point(127, 216)
        Me.cmbReifenBreite.Name = "cmbReifenBreite"
        Me.cmbReifenBreite.Size = New System.Drawing.Size(51, 23)
        Me.cmbReifenBreite.TabIndex = 9
        Me.cmbReifenBreite.Text = "205"
        '
        'lblAlterZustand
        '
        Me.lblAlterZustand.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAlterZustand, Nothing)
        Me.lblAlterZustand.Location = New System.Drawing.Point(13, 248)
        Me.lblAlterZustand.Name = "lblAlterZustand"
        Me.lblAlterZustand.Size = New System.Drawing.Size(86, 15)
        Me.lblAlterZustand.TabIndex = 77
        Me.lblAlterZustand.Text = "Alter-/Zustand:"
        '
        'cmbZustand
        '
        Me.BallTT.SetBalloonText(Me.cmbZustand, Nothing)
        Me.cmbZustand.FormattingEnabled = True
        Me.cmbZustand.Items.AddRange(New Object() {"", "Neu", "Gebraucht", "Runderneuert"})
        Me.cmbZustand.Location = New System.Drawing.Point(127, 240)
        Me.cmbZustand.Name = "cmbZustand"
        Me.cmbZustand.Size = New System.Drawing.Size(143, 23)
        Me.cmbZustand.TabIndex = 12
        '
        'lblLagerort
        '
        Me.lblLagerort.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLagerort, Nothing)
        Me.lblLagerort.Location = New System.Drawing.Point(283, 199)
        Me.lblLagerort.Name = "lblLagerort"
        Me.lblLagerort.Size = New System.Drawing.Size(56, 15)
        Me.lblLagerort.TabIndex = 79
        Me.lblLagerort.Text = "Lagerort:"
        '
        'cmbLagerort
        '
        Me.BallTT.SetBalloonText(Me.cmbLagerort, Nothing)
        Me.cmbLagerort.FormattingEnabled = True
        Me.cmbLagerort.Location = New System.Drawing.Point(345, 194)
        Me.cmbLagerort.Name = "cmbLagerort"
        Me.cmbLagerort.Size = New System.Drawing.Size(131, 23)
        Me.cmbLagerort.TabIndex = 8
        '
        'lblKmStandEinbau
        '
        Me.lblKmStandEinbau.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKmStandEinbau, Nothing)
        Me.lblKmStandEinbau.Location = New System.Drawing.Point(13, 273)
        Me.lblKmStandEinbau.Name = "lblKmStandEinbau"
        Me.lblKmStandEinbau.Size = New System.Drawing.Size(107, 15)
        Me.lblKmStandEinbau.TabIndex = 81
        Me.lblKmStandEinbau.Text = "Km-Stand Einbau:"
        '
        'txtKmStandEinbau
        '
        Me.BallTT.SetBalloonText(Me.txtKmStandEinbau, Nothing)
        Me.txtKmStandEinbau.Location = New System.Drawing.Point(126, 267)
        Me.txtKmStandEinbau.MaxLength = 15
        Me.txtKmStandEinbau.Name = "txtKmStandEinbau"
        Me.txtKmStandEinbau.Size = New System.Drawing.Size(77, 21)
        Me.txtKmStandEinbau.TabIndex = 13
        '
        'lblKmStandAusbau
        '
        Me.lblKmStandAusbau.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKmStandAusbau, Nothing)
        Me.lblKmStandAusbau.Location = New System.Drawing.Point(284, 270)
        Me.lblKmStandAusbau.Name = "lblKmStandAusbau"
        Me.lblKmStandAusbau.Size = New System.Drawing.Size(109, 15)
        Me.lblKmStandAusbau.TabIndex = 83
        Me.lblKmStandAusbau.Text = "Km-Stand Ausbau:"
        '
        'txtKmStandAusbau
        '
        Me.BallTT.SetBalloonText(Me.txtKmStandAusbau, Nothing)
        Me.txtKmStandAusbau.Location = New System.Drawing.Point(399, 264)
        Me.txtKmStandAusbau.MaxLength = 15
        Me.txtKmStandAusbau.Name = "txtKmStandAusbau"
        Me.txtKmStandAusbau.Size = New System.Drawing.Size(77, 21)
        Me.txtKmStandAusbau.TabIndex = 14
        '
        'lblLaufleistung
        '
        Me.lblLaufleistung.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLaufleistung, Nothing)
        Me.lblLaufleistung.Location = New System.Drawing.Point(14, 296)
        Me.lblLaufleistung.Name = "lblLaufleistung"
        Me.lblLaufleistung.Size = New System.Drawing.Size(78, 15)
        Me.lblLaufleistung.TabIndex = 86
        Me.lblLaufleistung.Text = "Laufleistung:"
        '
        'txtLaufleistung
        '
        Me.BallTT.SetBalloonText(Me.txtLaufleistung, Nothing)
        Me.txtLaufleistung.Location = New System.Drawing.Point(126, 290)
        Me.txtLaufleistung.MaxLength = 50
        Me.txtLaufleistung.Name = "txtLaufleistung"
        Me.txtLaufleistung.Size = New System.Drawing.Size(77, 21)
        Me.txtLaufleistung.TabIndex = 15
        '
        'lblVorneLinks
        '
        Me.lblVorneLinks.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblVorneLinks, Nothing)
        Me.lblVorneLinks.Location = New System.Drawing.Point(13, 340)
        Me.lblVorneLinks.Name = "lblVorneLinks"
        Me.lblVorneLinks.Size = New System.Drawing.Size(74, 15)
        Me.lblVorneLinks.TabIndex = 88
        Me.lblVorneLinks.Text = "Vorne Links:"
        '
        'lblProfil
        '
        Me.lblProfil.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblProfil, Nothing)
        Me.lblProfil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfil.Location = New System.Drawing.Point(13, 325)
        Me.lblProfil.Name = "lblProfil"
        Me.lblProfil.Size = New System.Drawing.Size(40, 15)
        Me.lblProfil.TabIndex = 89
        Me.lblProfil.Text = "Profil:"
        '
        'txtVorneLinks
        '
        Me.BallTT.SetBalloonText(Me.txtVorneLinks, Nothing)
        Me.txtVorneLinks.Location = New System.Drawing.Point(127, 334)
        Me.txtVorneLinks.Name = "txtVorneLinks"
        Me.txtVorneLinks.Size = New System.Drawing.Size(77, 21)
        Me.txtVorneLinks.TabIndex = 16
        '
        'lblVorneRechts
        '
        Me.lblVorneRechts.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblVorneRechts, Nothing)
        Me.lblVorneRechts.Location = New System.Drawing.Point(283, 337)
        Me.lblVorneRechts.Name = "lblVorneRechts"
        Me.lblVorneRechts.Size = New System.Drawing.Size(83, 15)
        Me.lblVorneRechts.TabIndex = 91
        Me.lblVorneRechts.Text = "Vorne Rechts:"
        '
        'txtVorneRechts
        '
        Me.BallTT.SetBalloonText(Me.txtVorneRechts, Nothing)
        Me.txtVorneRechts.Location = New System.Drawing.Point(399, 331)
        Me.txtVorneRechts.Name = "txtVorneRechts"
        Me.txtVorneRechts.Size = New System.Drawing.Size(77, 21)
        Me.txtVorneRechts.TabIndex = 17
        '
        'lblHintenLinks
        '
        Me.lblHintenLinks.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHintenLinks, Nothing)
        Me.lblHintenLinks.Location = New System.Drawing.Point(14, 362)
        Me.lblHintenLinks.Name = "lblHintenLinks"
        Me.lblHintenLinks.Size = New System.Drawing.Size(79, 15)
        Me.lblHintenLinks.TabIndex = 93
        Me.lblHintenLinks.Text = "Hinten Links:"
        '
        'txtHintenLinks
        '
        Me.BallTT.SetBalloonText(Me.txtHintenLinks, Nothing)
        Me.txtHintenLinks.Location = New System.Drawing.Point(126, 359)
        Me.txtHintenLinks.Name = "txtHintenLinks"
        Me.txtHintenLinks.Size = New System.Drawing.Size(77, 21)
        Me.txtHintenLinks.TabIndex = 18
        '
        'lblHintenRechts
        '
        Me.lblHintenRechts.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblHintenRechts, Nothing)
        Me.lblHintenRechts.Location = New System.Drawing.Point(283, 362)
        Me.lblHintenRechts.Name = "lblHintenRechts"
        Me.lblHintenRechts.Size = New System.Drawing.Size(88, 15)
        Me.lblHintenRechts.TabIndex = 95
        Me.lblHintenRechts.Text = "Hinten Rechts:"
        '
        'txtHintenRechts
        '
        Me.BallTT.SetBalloonText(Me.txtHintenRechts, Nothing)
        Me.txtHintenRechts.Location = New System.Drawing.Point(399, 359)
        Me.txtHintenRechts.Name = "txtHintenRechts"
        Me.txtHintenRechts.Size = New System.Drawing.Size(77, 21)
        Me.txtHintenRechts.TabIndex = 19
        '
        'lblReifenHöhe
        '
        Me.lblReifenHöhe.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblReifenHöhe, Nothing)
        Me.lblReifenHöhe.Location = New System.Drawing.Point(190, 219)
        Me.lblReifenHöhe.Name = "lblReifenHöhe"
        Me.lblReifenHöhe.Size = New System.Drawing.Size(40, 15)
        Me.lblReifenHöhe.TabIndex = 100
        Me.lblReifenHöhe.Text = "Höhe:"
        '
        'cmbReifenHöhe
        '
        Me.BallTT.SetBalloonText(Me.cmbReifenHöhe, Nothing)
        Me.cmbReifenHöhe.FormattingEnabled = True
        Me.cmbReifenHöhe.Items.AddRange(New Object() {"15", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "95", "140", "500", "525", "600"})
        Me.cmbReifenHöhe.Location = New System.Drawing.Point(230, 215)
        Me.cmbReifenHöhe.Name = "cmbReifenHöhe"
        Me.cmbReifenHöhe.Size = New System.Drawing.Size(51, 23)
        Me.cmbReifenHöhe.TabIndex = 10
        Me.cmbReifenHöhe.Text = "55"
        '
        'lblReifenZoll
        '
        Me.lblReifenZoll.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblReifenZoll, Nothing)
        Me.lblReifenZoll.Location = New System.Drawing.Point(283, 219)
        Me.lblReifenZoll.Name = "lblReifenZoll"
        Me.lblReifenZoll.Size = New System.Drawing.Size(30, 15)
        Me.lblReifenZoll.TabIndex = 102
        Me.lblReifenZoll.Text = "Zoll:"
        '
        'cmbReifenZoll
        '
        Me.BallTT.SetBalloonText(Me.cmbReifenZoll, Nothing)
        Me.cmbReifenZoll.FormattingEnabled = True
        Me.cmbReifenZoll.Items.AddRange(New Object() {"10", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "40", "45", "46", "340", "365", "390", "400", "415"})
        Me.cmbReifenZoll.Location = New System.Drawing.Point(345, 216)
        Me.cmbReifenZoll.Name = "cmbReifenZoll"
        Me.cmbReifenZoll.Size = New System.Drawing.Size(51, 23)
        Me.cmbReifenZoll.TabIndex = 11
        Me.cmbReifenZoll.Text = "16"
        '
        'txtBemerkungen
        '
        Me.BallTT.SetBalloonText(Me.txtBemerkungen, Nothing)
        Me.txtBemerkungen.Location = New System.Drawing.Point(17, 404)
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.RTBText = "{\rtf1\ansi\ansicpg1252\deff0\nouicompat\deflang2055{\fonttbl{\f0\fnil\fcharset0 " & _
    "Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22000}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtBemerkungen.Size = New System.Drawing.Size(487, 127)
        Me.txtBemerkungen.SpellCheck = False
        Me.txtBemerkungen.TabIndex = 20
        '
        'cmdReifenLagerorteVerwaltung
        '
        Me.cmdReifenLagerorteVerwaltung.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdReifenLagerorteVerwaltung, "Reifen-Lagerorte verwalten")
        Me.cmdReifenLagerorteVerwaltung.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdReifenLagerorteVerwaltung.BtnStyle = MyXPButton.emunType.XPStyle.Blue
        Me.cmdReifenLagerorteVerwaltung.Image = CType(resources.GetObject("cmdReifenLagerorteVerwaltung.Image"), System.Drawing.Image)
        Me.cmdReifenLagerorteVerwaltung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdReifenLagerorteVerwaltung.Location = New System.Drawing.Point(477, 194)
        Me.cmdReifenLagerorteVerwaltung.Name = "cmdReifenLagerorteVerwaltung"
        Me.cmdReifenLagerorteVerwaltung.Size = New System.Drawing.Size(31, 29)
        Me.cmdReifenLagerorteVerwaltung.TabIndex = 103
        Me.cmdReifenLagerorteVerwaltung.UseVisualStyleBackColor = True
        '
        'cmdReifenHerstellerVerwalten
        '
        Me.cmdReifenHerstellerVerwalten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdReifenHerstellerVerwalten, "Hersteller-Verwaltung öffnen")
        Me.cmdReifenHerstellerVerwalten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdReifenHerstellerVerwalten.BtnStyle = MyXPButton.emunType.XPStyle.Blue
        Me.cmdReifenHerstellerVerwalten.Image = CType(resources.GetObject("cmdReifenHerstellerVerwalten.Image"), System.Drawing.Image)
        Me.cmdReifenHerstellerVerwalten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdReifenHerstellerVerwalten.Location = New System.Drawing.Point(270, 48)
        Me.cmdReifenHerstellerVerwalten.Name = "cmdReifenHerstellerVerwalten"
        Me.cmdReifenHerstellerVerwalten.Size = New System.Drawing.Size(31, 29)
        Me.cmdReifenHerstellerVerwalten.TabIndex = 4
        Me.cmdReifenHerstellerVerwalten.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSchliessen, Nothing)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Blue
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(316, 551)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 22
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSpeichern, Nothing)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Blue
        Me.cmdSpeichern.Image = CType(resources.GetObject("cmdSpeichern.Image"), System.Drawing.Image)
        Me.cmdSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSpeichern.Location = New System.Drawing.Point(15, 551)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(121, 40)
        Me.cmdSpeichern.TabIndex = 21
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdHelp, Nothing)
        Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.Blue
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(142, 563)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdHelp.TabIndex = 104
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'lblEingebaut
        '
        Me.lblEingebaut.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblEingebaut, Nothing)
        Me.lblEingebaut.Location = New System.Drawing.Point(14, 9)
        Me.lblEingebaut.Name = "lblEingebaut"
        Me.lblEingebaut.Size = New System.Drawing.Size(66, 15)
        Me.lblEingebaut.TabIndex = 105
        Me.lblEingebaut.Text = "Eingebaut:"
        '
        'lblAusgebaut
        '
        Me.lblAusgebaut.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAusgebaut, Nothing)
        Me.lblAusgebaut.Location = New System.Drawing.Point(298, 9)
        Me.lblAusgebaut.Name = "lblAusgebaut"
        Me.lblAusgebaut.Size = New System.Drawing.Size(69, 15)
        Me.lblAusgebaut.TabIndex = 106
        Me.lblAusgebaut.Text = "Ausgebaut:"
        '
        'chkEingebaut
        '
        Me.chkEingebaut.AutoSize = True
        Me.BallTT.SetBalloonText(Me.chkEingebaut, Nothing)
        Me.chkEingebaut.Location = New System.Drawing.Point(126, 10)
        Me.chkEingebaut.Name = "chkEingebaut"
        Me.chkEingebaut.Size = New System.Drawing.Size(15, 14)
        Me.chkEingebaut.TabIndex = 107
        Me.chkEingebaut.UseVisualStyleBackColor = True
        '
        'chkAusgebaut
        '
        Me.chkAusgebaut.AutoSize = True
        Me.BallTT.SetBalloonText(Me.chkAusgebaut, Nothing)
        Me.chkAusgebaut.Location = New System.Drawing.Point(399, 9)
        Me.chkAusgebaut.Name = "chkAusgebaut"
        Me.chkAusgebaut.Size = New System.Drawing.Size(15, 14)
        Me.chkAusgebaut.TabIndex = 108
        Me.chkAusgebaut.UseVisualStyleBackColor = True
        '
        'dtpAusbauDatum
        '
        Me.BallTT.SetBalloonText(Me.dtpAusbauDatum, Nothing)
        Me.dtpAusbauDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpAusbauDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAusbauDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtpAusbauDatum.Location = New System.Drawing.Point(399, 24)
        Me.dtpAusbauDatum.Name = "dtpAusbauDatum"
        Me.dtpAusbauDatum.Size = New System.Drawing.Size(105, 21)
        Me.dtpAusbauDatum.TabIndex = 109
        Me.dtpAusbauDatum.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'frmReifenDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 592)
        Me.Controls.Add(Me.dtpAusbauDatum)
        Me.Controls.Add(Me.chkAusgebaut)
        Me.Controls.Add(Me.chkEingebaut)
        Me.Controls.Add(Me.lblAusgebaut)
        Me.Controls.Add(Me.lblEingebaut)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdReifenLagerorteVerwaltung)
        Me.Controls.Add(Me.txtBemerkungen)
        Me.Controls.Add(Me.cmbReifenZoll)
        Me.Controls.Add(Me.lblReifenZoll)
        Me.Controls.Add(Me.cmbReifenHöhe)
        Me.Controls.Add(Me.lblReifenHöhe)
        Me.Controls.Add(Me.cmdReifenHerstellerVerwalten)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.txtHintenRechts)
        Me.Controls.Add(Me.lblHintenRechts)
        Me.Controls.Add(Me.txtHintenLinks)
        Me.Controls.Add(Me.lblHintenLinks)
        Me.Controls.Add(Me.txtVorneRechts)
        Me.Controls.Add(Me.lblVorneRechts)
        Me.Controls.Add(Me.txtVorneLinks)
        Me.Controls.Add(Me.lblProfil)
        Me.Controls.Add(Me.lblVorneLinks)
        Me.Controls.Add(Me.txtLaufleistung)
        Me.Controls.Add(Me.lblLaufleistung)
        Me.Controls.Add(Me.txtKmStandAusbau)
        Me.Controls.Add(Me.lblKmStandAusbau)
        Me.Controls.Add(Me.txtKmStandEinbau)
        Me.Controls.Add(Me.lblKmStandEinbau)
        Me.Controls.Add(Me.cmbLagerort)
        Me.Controls.Add(Me.lblLagerort)
        Me.Controls.Add(Me.cmbZustand)
        Me.Controls.Add(Me.lblAlterZustand)
        Me.Controls.Add(Me.cmbReifenBreite)
        Me.Controls.Add(Me.lblReifenBreite)
        Me.Controls.Add(Me.cmbReifentyp)
        Me.Controls.Add(Me.lblReifentyp)
        Me.Controls.Add(Me.txtLieferant)
        Me.Controls.Add(Me.lblBemerkungen)
        Me.Controls.Add(Me.lblLieferant)
        Me.Controls.Add(Me.txtBezeichnung)
        Me.Controls.Add(Me.lblBezeichnung)
        Me.Controls.Add(Me.cmbHersteller)
        Me.Controls.Add(Me.lblAusbauDatum)
        Me.Controls.Add(Me.lblHersteller)
        Me.Controls.Add(Me.dtpEinbauDatum)
        Me.Controls.Add(Me.lblDatum)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReifenDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reifen-Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BallTT As CustomTooltip.BalloonToolTip
    Friend WithEvents lblDatum As Label
    Friend WithEvents dtpEinbauDatum As DateTimePicker
    Friend WithEvents lblHersteller As Label
    Friend WithEvents lblAusbauDatum As Label
    Friend WithEvents cmbHersteller As ComboBox
    Friend WithEvents lblBezeichnung As Label
    Friend WithEvents txtBezeichnung As TextBox
    Friend WithEvents lblLieferant As Label
    Friend WithEvents lblBemerkungen As Label
    Friend WithEvents txtLieferant As TextBox
    Friend WithEvents lblReifentyp As Label
    Friend WithEvents cmbReifentyp As ComboBox
    Friend WithEvents lblReifenBreite As Label
    Friend WithEvents cmbReifenBreite As ComboBox
    Friend WithEvents lblAlterZustand As Label
    Friend WithEvents cmbZustand As ComboBox
    Friend WithEvents lblLagerort As Label
    Friend WithEvents cmbLagerort As ComboBox
    Friend WithEvents lblKmStandEinbau As Label
    Friend WithEvents txtKmStandEinbau As TextBox
    Friend WithEvents lblKmStandAusbau As Label
    Friend WithEvents txtKmStandAusbau As TextBox
    Friend WithEvents lblLaufleistung As Label
    Friend WithEvents txtLaufleistung As TextBox
    Friend WithEvents lblVorneLinks As Label
    Friend WithEvents lblProfil As Label
    Friend WithEvents txtVorneLinks As TextBox
    Friend WithEvents lblVorneRechts As Label
    Friend WithEvents txtVorneRechts As TextBox
    Friend WithEvents lblHintenLinks As Label
    Friend WithEvents txtHintenLinks As TextBox
    Friend WithEvents lblHintenRechts As Label
    Friend WithEvents txtHintenRechts As TextBox
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdReifenHerstellerVerwalten As MyXPButton.MyXPButton
    Friend WithEvents lblReifenHöhe As Label
    Friend WithEvents cmbReifenHöhe As ComboBox
    Friend WithEvents lblReifenZoll As Label
    Friend WithEvents cmbReifenZoll As ComboBox
    Friend WithEvents txtBemerkungen As RichTextBoxEx.RichTextBoxEx
    Friend WithEvents cmdReifenLagerorteVerwaltung As MyXPButton.MyXPButton
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
    Friend WithEvents lblEingebaut As Label
    Friend WithEvents lblAusgebaut As Label
    Friend WithEvents chkEingebaut As CheckBox
    Friend WithEvents chkAusgebaut As CheckBox
    Friend WithEvents dtpAusbauDatum As DateTimePicker
End Class
