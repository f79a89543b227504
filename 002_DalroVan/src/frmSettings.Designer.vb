Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.tabSettings = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkAutoSaveDB = New System.Windows.Forms.CheckBox()
        Me.cmdOpenDBPath = New MyXPButton.MyXPButton()
        Me.txtDBPath = New System.Windows.Forms.TextBox()
        Me.lblDBPath = New System.Windows.Forms.Label()
        Me.lblTitel = New System.Windows.Forms.Label()
        Me.lblDBHinweis = New System.Windows.Forms.Label()
        Me.Basisdaten = New System.Windows.Forms.TabPage()
        Me.cmdDeleteKostenArt = New MyXPButton.MyXPButton()
        Me.cmdRefreshKostenArt = New MyXPButton.MyXPButton()
        Me.cmdSaveKostenArt = New MyXPButton.MyXPButton()
        Me.cmbKostenArt = New System.Windows.Forms.ComboBox()
        Me.lblKostenArten = New System.Windows.Forms.Label()
        Me.cmdDeleteFahrtenArt = New MyXPButton.MyXPButton()
        Me.cmdRefreshFahrtenArt = New MyXPButton.MyXPButton()
        Me.cmdAddFahrtenArt = New MyXPButton.MyXPButton()
        Me.cmbFahrtenArten = New System.Windows.Forms.ComboBox()
        Me.lblFahrtenArten = New System.Windows.Forms.Label()
        Me.cmdDeleteLand = New MyXPButton.MyXPButton()
        Me.cmdRefreshLand = New MyXPButton.MyXPButton()
        Me.cmdSaveLand = New MyXPButton.MyXPButton()
        Me.cmbLand = New System.Windows.Forms.ComboBox()
        Me.lblLänder = New System.Windows.Forms.Label()
        Me.cmdDeleteGruppe = New MyXPButton.MyXPButton()
        Me.cmdRefreshGruppen = New MyXPButton.MyXPButton()
        Me.cmdSaveGruppe = New MyXPButton.MyXPButton()
        Me.cmbGruppen = New System.Windows.Forms.ComboBox()
        Me.lblGruppen = New System.Windows.Forms.Label()
        Me.lblTerminart = New System.Windows.Forms.Label()
        Me.cmdTerminartDelete = New MyXPButton.MyXPButton()
        Me.cmdTerminartRefresh = New MyXPButton.MyXPButton()
        Me.cmdTerminartSave = New MyXPButton.MyXPButton()
        Me.cmbTerminart = New System.Windows.Forms.ComboBox()
        Me.lblZulassungsart = New System.Windows.Forms.Label()
        Me.cmdZulassungsartDelete = New MyXPButton.MyXPButton()
        Me.cmdZulassungsartRefresh = New MyXPButton.MyXPButton()
        Me.cmdZulassungsartSave = New MyXPButton.MyXPButton()
        Me.cmbZulassungsart = New System.Windows.Forms.ComboBox()
        Me.lblAufbau = New System.Windows.Forms.Label()
        Me.cmdDeleteAufbau = New MyXPButton.MyXPButton()
        Me.cmdRefreshAufbau = New MyXPButton.MyXPButton()
        Me.cmdSaveAufbau = New MyXPButton.MyXPButton()
        Me.cmbAufbau = New System.Windows.Forms.ComboBox()
        Me.lblTreibstoff = New System.Windows.Forms.Label()
        Me.cmdDeleteTreibstoff = New MyXPButton.MyXPButton()
        Me.cmdRefreshTreibstoff = New MyXPButton.MyXPButton()
        Me.cmdSaveTreibstoff = New MyXPButton.MyXPButton()
        Me.cmbTreibstoff = New System.Windows.Forms.ComboBox()
        Me.lblKlasse = New System.Windows.Forms.Label()
        Me.cmdDeleteKlasse = New MyXPButton.MyXPButton()
        Me.cmdRefreshKlasse = New MyXPButton.MyXPButton()
        Me.cmdSaveKlasse = New MyXPButton.MyXPButton()
        Me.cmbKlasse = New System.Windows.Forms.ComboBox()
        Me.cmdDeleteBaureihe = New MyXPButton.MyXPButton()
        Me.cmdRefreshBR = New MyXPButton.MyXPButton()
        Me.cmdUpdateBaureihe = New MyXPButton.MyXPButton()
        Me.cmbBaureihe = New System.Windows.Forms.ComboBox()
        Me.lblBaureihe = New System.Windows.Forms.Label()
        Me.cmbHersteller = New System.Windows.Forms.ComboBox()
        Me.lblHersteller = New System.Windows.Forms.Label()
        Me.lblBasisdatenTitel = New System.Windows.Forms.Label()
        Me.tabProgrammSettings = New System.Windows.Forms.TabPage()
        Me.PslPanel1 = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.CmdSTLC = New fsButton.fsButton()
        Me.panSTLC = New System.Windows.Forms.Panel()
        Me.CmdWLC = New fsButton.fsButton()
        Me.panWLC = New System.Windows.Forms.Panel()
        Me.panWALC = New System.Windows.Forms.Panel()
        Me.CmdWALC = New fsButton.fsButton()
        Me.cmdStephanstag = New fsButton.fsButton()
        Me.panColorSt = New System.Windows.Forms.Panel()
        Me.cmdWeihnachtenColor = New fsButton.fsButton()
        Me.panColorWN = New System.Windows.Forms.Panel()
        Me.panColorWNA = New System.Windows.Forms.Panel()
        Me.cmdWeinachtsabendColor = New fsButton.fsButton()
        Me.pnlKalender = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblMinutenVorStart = New System.Windows.Forms.Label()
        Me.lblErinnerung = New System.Windows.Forms.Label()
        Me.numKalUD = New System.Windows.Forms.NumericUpDown()
        Me.pnlWährung = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.radUSD = New System.Windows.Forms.RadioButton()
        Me.radEURO = New System.Windows.Forms.RadioButton()
        Me.radCHF = New System.Windows.Forms.RadioButton()
        Me.pnlSprachen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.radEnglisch = New System.Windows.Forms.RadioButton()
        Me.radDeutsch = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.BallTT = New CustomTooltip.BalloonToolTip()
        Me.cmdDashboardHelp = New MyXPButton.MyXPButton()
        Me.tabSettings.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Basisdaten.SuspendLayout()
        Me.tabProgrammSettings.SuspendLayout()
        Me.PslPanel1.SuspendLayout()
        Me.pnlKalender.SuspendLayout()
        CType(Me.numKalUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWährung.SuspendLayout()
        Me.pnlSprachen.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabSettings
        '
        Me.BallTT.SetBalloonText(Me.tabSettings, Nothing)
        Me.tabSettings.Controls.Add(Me.TabPage1)
        Me.tabSettings.Controls.Add(Me.Basisdaten)
        Me.tabSettings.Controls.Add(Me.tabProgrammSettings)
        Me.tabSettings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSettings.Location = New System.Drawing.Point(10, 9)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(760, 386)
        Me.tabSettings.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BallTT.SetBalloonText(Me.TabPage1, Nothing)
        Me.TabPage1.Controls.Add(Me.chkAutoSaveDB)
        Me.TabPage1.Controls.Add(Me.cmdOpenDBPath)
        Me.TabPage1.Controls.Add(Me.txtDBPath)
        Me.TabPage1.Controls.Add(Me.lblDBPath)
        Me.TabPage1.Controls.Add(Me.lblTitel)
        Me.TabPage1.Controls.Add(Me.lblDBHinweis)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(752, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datenbank"
        '
        'chkAutoSaveDB
        '
        Me.chkAutoSaveDB.AutoSize = True
        Me.BallTT.SetBalloonText(Me.chkAutoSaveDB, Nothing)
        Me.chkAutoSaveDB.Location = New System.Drawing.Point(30, 272)
        Me.chkAutoSaveDB.Name = "chkAutoSaveDB"
        Me.chkAutoSaveDB.Size = New System.Drawing.Size(345, 19)
        Me.chkAutoSaveDB.TabIndex = 57
        Me.chkAutoSaveDB.Text = "Datenbank automatisch bei jedem Programmstart sichern"
        Me.chkAutoSaveDB.UseVisualStyleBackColor = True
        '
        'cmdOpenDBPath
        '
        Me.cmdOpenDBPath.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdOpenDBPath, Nothing)
        Me.cmdOpenDBPath.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdOpenDBPath.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdOpenDBPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpenDBPath.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdOpenDBPath.Location = New System.Drawing.Point(710, 235)
        Me.cmdOpenDBPath.Name = "cmdOpenDBPath"
        Me.cmdOpenDBPath.Size = New System.Drawing.Size(33, 29)
        Me.cmdOpenDBPath.TabIndex = 56
        Me.cmdOpenDBPath.Text = "..."
        Me.cmdOpenDBPath.UseVisualStyleBackColor = True
        '
        'txtDBPath
        '
        Me.BallTT.SetBalloonText(Me.txtDBPath, Nothing)
        Me.txtDBPath.Location = New System.Drawing.Point(27, 235)
        Me.txtDBPath.Name = "txtDBPath"
        Me.txtDBPath.Size = New System.Drawing.Size(677, 21)
        Me.txtDBPath.TabIndex = 3
        '
        'lblDBPath
        '
        Me.lblDBPath.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblDBPath, Nothing)
        Me.lblDBPath.Location = New System.Drawing.Point(25, 217)
        Me.lblDBPath.Name = "lblDBPath"
        Me.lblDBPath.Size = New System.Drawing.Size(112, 15)
        Me.lblDBPath.TabIndex = 2
        Me.lblDBPath.Text = "Datenbankfile-Pfad"
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTitel, Nothing)
        Me.lblTitel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTitel.Location = New System.Drawing.Point(24, 20)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(315, 22)
        Me.lblTitel.TabIndex = 1
        Me.lblTitel.Text = "Informationen zum Datenbankfile"
        '
        'lblDBHinweis
        '
        Me.BallTT.SetBalloonText(Me.lblDBHinweis, Nothing)
        Me.lblDBHinweis.Location = New System.Drawing.Point(24, 53)
        Me.lblDBHinweis.Name = "lblDBHinweis"
        Me.lblDBHinweis.Size = New System.Drawing.Size(680, 78)
        Me.lblDBHinweis.TabIndex = 0
        Me.lblDBHinweis.Text = resources.GetString("lblDBHinweis.Text")
        '
        'Basisdaten
        '
        Me.Basisdaten.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BallTT.SetBalloonText(Me.Basisdaten, Nothing)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteKostenArt)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshKostenArt)
        Me.Basisdaten.Controls.Add(Me.cmdSaveKostenArt)
        Me.Basisdaten.Controls.Add(Me.cmbKostenArt)
        Me.Basisdaten.Controls.Add(Me.lblKostenArten)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteFahrtenArt)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshFahrtenArt)
        Me.Basisdaten.Controls.Add(Me.cmdAddFahrtenArt)
        Me.Basisdaten.Controls.Add(Me.cmbFahrtenArten)
        Me.Basisdaten.Controls.Add(Me.lblFahrtenArten)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteLand)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshLand)
        Me.Basisdaten.Controls.Add(Me.cmdSaveLand)
        Me.Basisdaten.Controls.Add(Me.cmbLand)
        Me.Basisdaten.Controls.Add(Me.lblLänder)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteGruppe)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshGruppen)
        Me.Basisdaten.Controls.Add(Me.cmdSaveGruppe)
        Me.Basisdaten.Controls.Add(Me.cmbGruppen)
        Me.Basisdaten.Controls.Add(Me.lblGruppen)
        Me.Basisdaten.Controls.Add(Me.lblTerminart)
        Me.Basisdaten.Controls.Add(Me.cmdTerminartDelete)
        Me.Basisdaten.Controls.Add(Me.cmdTerminartRefresh)
        Me.Basisdaten.Controls.Add(Me.cmdTerminartSave)
        Me.Basisdaten.Controls.Add(Me.cmbTerminart)
        Me.Basisdaten.Controls.Add(Me.lblZulassungsart)
        Me.Basisdaten.Controls.Add(Me.cmdZulassungsartDelete)
        Me.Basisdaten.Controls.Add(Me.cmdZulassungsartRefresh)
        Me.Basisdaten.Controls.Add(Me.cmdZulassungsartSave)
        Me.Basisdaten.Controls.Add(Me.cmbZulassungsart)
        Me.Basisdaten.Controls.Add(Me.lblAufbau)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteAufbau)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshAufbau)
        Me.Basisdaten.Controls.Add(Me.cmdSaveAufbau)
        Me.Basisdaten.Controls.Add(Me.cmbAufbau)
        Me.Basisdaten.Controls.Add(Me.lblTreibstoff)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteTreibstoff)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshTreibstoff)
        Me.Basisdaten.Controls.Add(Me.cmdSaveTreibstoff)
        Me.Basisdaten.Controls.Add(Me.cmbTreibstoff)
        Me.Basisdaten.Controls.Add(Me.lblKlasse)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteKlasse)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshKlasse)
        Me.Basisdaten.Controls.Add(Me.cmdSaveKlasse)
        Me.Basisdaten.Controls.Add(Me.cmbKlasse)
        Me.Basisdaten.Controls.Add(Me.cmdDeleteBaureihe)
        Me.Basisdaten.Controls.Add(Me.cmdRefreshBR)
        Me.Basisdaten.Controls.Add(Me.cmdUpdateBaureihe)
        Me.Basisdaten.Controls.Add(Me.cmbBaureihe)
        Me.Basisdaten.Controls.Add(Me.lblBaureihe)
        Me.Basisdaten.Controls.Add(Me.cmbHersteller)
        Me.Basisdaten.Controls.Add(Me.lblHersteller)
        Me.Basisdaten.Controls.Add(Me.lblBasisdatenTitel)
        Me.Basisdaten.Location = New System.Drawing.Point(4, 24)
        Me.Basisdaten.Name = "Basisdaten"
        Me.Basisdaten.Padding = New System.Windows.Forms.Padding(3)
        Me.Basisdaten.Size = New System.Drawing.Size(752, 358)
        Me.Basisdaten.TabIndex = 1
        Me.Basisdaten.Text = "Basisdaten"
        '
        'cmdDeleteKostenArt
        '
        Me.cmdDeleteKostenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteKostenArt, Nothing)
        Me.cmdDeleteKostenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteKostenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteKostenArt.Image = CType(resources.GetObject("cmdDeleteKostenArt.Image"), System.Drawing.Image)
        Me.cmdDeleteKostenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteKostenArt.Location = New System.Drawing.Point(713, 183)
        Me.cmdDeleteKostenArt.Name = "cmdDeleteKostenArt"
        Me.cmdDeleteKostenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteKostenArt.TabIndex = 102
        Me.cmdDeleteKostenArt.UseVisualStyleBackColor = True
        '
        'cmdRefreshKostenArt
        '
        Me.cmdRefreshKostenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshKostenArt, Nothing)
        Me.cmdRefreshKostenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshKostenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshKostenArt.Image = CType(resources.GetObject("cmdRefreshKostenArt.Image"), System.Drawing.Image)
        Me.cmdRefreshKostenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshKostenArt.Location = New System.Drawing.Point(681, 183)
        Me.cmdRefreshKostenArt.Name = "cmdRefreshKostenArt"
        Me.cmdRefreshKostenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshKostenArt.TabIndex = 101
        Me.cmdRefreshKostenArt.UseVisualStyleBackColor = True
        '
        'cmdSaveKostenArt
        '
        Me.cmdSaveKostenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveKostenArt, Nothing)
        Me.cmdSaveKostenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveKostenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveKostenArt.Image = CType(resources.GetObject("cmdSaveKostenArt.Image"), System.Drawing.Image)
        Me.cmdSaveKostenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveKostenArt.Location = New System.Drawing.Point(649, 183)
        Me.cmdSaveKostenArt.Name = "cmdSaveKostenArt"
        Me.cmdSaveKostenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveKostenArt.TabIndex = 100
        Me.cmdSaveKostenArt.UseVisualStyleBackColor = True
        '
        'cmbKostenArt
        '
        Me.BallTT.SetBalloonText(Me.cmbKostenArt, Nothing)
        Me.cmbKostenArt.FormattingEnabled = True
        Me.cmbKostenArt.Location = New System.Drawing.Point(518, 187)
        Me.cmbKostenArt.Name = "cmbKostenArt"
        Me.cmbKostenArt.Size = New System.Drawing.Size(125, 23)
        Me.cmbKostenArt.TabIndex = 99
        '
        'lblKostenArten
        '
        Me.lblKostenArten.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKostenArten, Nothing)
        Me.lblKostenArten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenArten.Location = New System.Drawing.Point(429, 194)
        Me.lblKostenArten.Name = "lblKostenArten"
        Me.lblKostenArten.Size = New System.Drawing.Size(83, 16)
        Me.lblKostenArten.TabIndex = 98
        Me.lblKostenArten.Text = "Kosten-Arten"
        '
        'cmdDeleteFahrtenArt
        '
        Me.cmdDeleteFahrtenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteFahrtenArt, Nothing)
        Me.cmdDeleteFahrtenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteFahrtenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteFahrtenArt.Image = CType(resources.GetObject("cmdDeleteFahrtenArt.Image"), System.Drawing.Image)
        Me.cmdDeleteFahrtenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteFahrtenArt.Location = New System.Drawing.Point(713, 151)
        Me.cmdDeleteFahrtenArt.Name = "cmdDeleteFahrtenArt"
        Me.cmdDeleteFahrtenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteFahrtenArt.TabIndex = 97
        Me.cmdDeleteFahrtenArt.UseVisualStyleBackColor = True
        '
        'cmdRefreshFahrtenArt
        '
        Me.cmdRefreshFahrtenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshFahrtenArt, Nothing)
        Me.cmdRefreshFahrtenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshFahrtenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshFahrtenArt.Image = CType(resources.GetObject("cmdRefreshFahrtenArt.Image"), System.Drawing.Image)
        Me.cmdRefreshFahrtenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshFahrtenArt.Location = New System.Drawing.Point(681, 151)
        Me.cmdRefreshFahrtenArt.Name = "cmdRefreshFahrtenArt"
        Me.cmdRefreshFahrtenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshFahrtenArt.TabIndex = 96
        Me.cmdRefreshFahrtenArt.UseVisualStyleBackColor = True
        '
        'cmdAddFahrtenArt
        '
        Me.cmdAddFahrtenArt.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdAddFahrtenArt, Nothing)
        Me.cmdAddFahrtenArt.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdAddFahrtenArt.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdAddFahrtenArt.Image = CType(resources.GetObject("cmdAddFahrtenArt.Image"), System.Drawing.Image)
        Me.cmdAddFahrtenArt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAddFahrtenArt.Location = New System.Drawing.Point(649, 151)
        Me.cmdAddFahrtenArt.Name = "cmdAddFahrtenArt"
        Me.cmdAddFahrtenArt.Size = New System.Drawing.Size(33, 29)
        Me.cmdAddFahrtenArt.TabIndex = 95
        Me.cmdAddFahrtenArt.UseVisualStyleBackColor = True
        '
        'cmbFahrtenArten
        '
        Me.BallTT.SetBalloonText(Me.cmbFahrtenArten, Nothing)
        Me.cmbFahrtenArten.FormattingEnabled = True
        Me.cmbFahrtenArten.Location = New System.Drawing.Point(518, 155)
        Me.cmbFahrtenArten.Name = "cmbFahrtenArten"
        Me.cmbFahrtenArten.Size = New System.Drawing.Size(125, 23)
        Me.cmbFahrtenArten.TabIndex = 94
        '
        'lblFahrtenArten
        '
        Me.lblFahrtenArten.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblFahrtenArten, Nothing)
        Me.lblFahrtenArten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFahrtenArten.Location = New System.Drawing.Point(429, 162)
        Me.lblFahrtenArten.Name = "lblFahrtenArten"
        Me.lblFahrtenArten.Size = New System.Drawing.Size(86, 16)
        Me.lblFahrtenArten.TabIndex = 93
        Me.lblFahrtenArten.Text = "Fahrten-Arten"
        '
        'cmdDeleteLand
        '
        Me.cmdDeleteLand.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteLand, Nothing)
        Me.cmdDeleteLand.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteLand.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteLand.Image = CType(resources.GetObject("cmdDeleteLand.Image"), System.Drawing.Image)
        Me.cmdDeleteLand.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteLand.Location = New System.Drawing.Point(713, 120)
        Me.cmdDeleteLand.Name = "cmdDeleteLand"
        Me.cmdDeleteLand.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteLand.TabIndex = 92
        Me.cmdDeleteLand.UseVisualStyleBackColor = True
        '
        'cmdRefreshLand
        '
        Me.cmdRefreshLand.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshLand, Nothing)
        Me.cmdRefreshLand.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshLand.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshLand.Image = CType(resources.GetObject("cmdRefreshLand.Image"), System.Drawing.Image)
        Me.cmdRefreshLand.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshLand.Location = New System.Drawing.Point(681, 120)
        Me.cmdRefreshLand.Name = "cmdRefreshLand"
        Me.cmdRefreshLand.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshLand.TabIndex = 91
        Me.cmdRefreshLand.UseVisualStyleBackColor = True
        '
        'cmdSaveLand
        '
        Me.cmdSaveLand.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveLand, Nothing)
        Me.cmdSaveLand.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveLand.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveLand.Image = CType(resources.GetObject("cmdSaveLand.Image"), System.Drawing.Image)
        Me.cmdSaveLand.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveLand.Location = New System.Drawing.Point(649, 120)
        Me.cmdSaveLand.Name = "cmdSaveLand"
        Me.cmdSaveLand.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveLand.TabIndex = 90
        Me.cmdSaveLand.UseVisualStyleBackColor = True
        '
        'cmbLand
        '
        Me.BallTT.SetBalloonText(Me.cmbLand, Nothing)
        Me.cmbLand.FormattingEnabled = True
        Me.cmbLand.Location = New System.Drawing.Point(518, 124)
        Me.cmbLand.Name = "cmbLand"
        Me.cmbLand.Size = New System.Drawing.Size(125, 23)
        Me.cmbLand.TabIndex = 89
        '
        'lblLänder
        '
        Me.lblLänder.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblLänder, Nothing)
        Me.lblLänder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLänder.Location = New System.Drawing.Point(429, 131)
        Me.lblLänder.Name = "lblLänder"
        Me.lblLänder.Size = New System.Drawing.Size(46, 16)
        Me.lblLänder.TabIndex = 88
        Me.lblLänder.Text = "Länder"
        '
        'cmdDeleteGruppe
        '
        Me.cmdDeleteGruppe.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteGruppe, Nothing)
        Me.cmdDeleteGruppe.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteGruppe.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteGruppe.Image = CType(resources.GetObject("cmdDeleteGruppe.Image"), System.Drawing.Image)
        Me.cmdDeleteGruppe.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteGruppe.Location = New System.Drawing.Point(713, 91)
        Me.cmdDeleteGruppe.Name = "cmdDeleteGruppe"
        Me.cmdDeleteGruppe.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteGruppe.TabIndex = 87
        Me.cmdDeleteGruppe.UseVisualStyleBackColor = True
        '
        'cmdRefreshGruppen
        '
        Me.cmdRefreshGruppen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshGruppen, Nothing)
        Me.cmdRefreshGruppen.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshGruppen.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshGruppen.Image = CType(resources.GetObject("cmdRefreshGruppen.Image"), System.Drawing.Image)
        Me.cmdRefreshGruppen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshGruppen.Location = New System.Drawing.Point(681, 91)
        Me.cmdRefreshGruppen.Name = "cmdRefreshGruppen"
        Me.cmdRefreshGruppen.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshGruppen.TabIndex = 86
        Me.cmdRefreshGruppen.UseVisualStyleBackColor = True
        '
        'cmdSaveGruppe
        '
        Me.cmdSaveGruppe.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveGruppe, Nothing)
        Me.cmdSaveGruppe.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveGruppe.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveGruppe.Image = CType(resources.GetObject("cmdSaveGruppe.Image"), System.Drawing.Image)
        Me.cmdSaveGruppe.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveGruppe.Location = New System.Drawing.Point(649, 91)
        Me.cmdSaveGruppe.Name = "cmdSaveGruppe"
        Me.cmdSaveGruppe.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveGruppe.TabIndex = 85
        Me.cmdSaveGruppe.UseVisualStyleBackColor = True
        '
        'cmbGruppen
        '
        Me.BallTT.SetBalloonText(Me.cmbGruppen, Nothing)
        Me.cmbGruppen.FormattingEnabled = True
        Me.cmbGruppen.Location = New System.Drawing.Point(518, 95)
        Me.cmbGruppen.Name = "cmbGruppen"
        Me.cmbGruppen.Size = New System.Drawing.Size(125, 23)
        Me.cmbGruppen.TabIndex = 84
        '
        'lblGruppen
        '
        Me.lblGruppen.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblGruppen, Nothing)
        Me.lblGruppen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGruppen.Location = New System.Drawing.Point(429, 102)
        Me.lblGruppen.Name = "lblGruppen"
        Me.lblGruppen.Size = New System.Drawing.Size(56, 16)
        Me.lblGruppen.TabIndex = 83
        Me.lblGruppen.Text = "Gruppen"
        '
        'lblTerminart
        '
        Me.lblTerminart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTerminart, Nothing)
        Me.lblTerminart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerminart.Location = New System.Drawing.Point(21, 267)
        Me.lblTerminart.Name = "lblTerminart"
        Me.lblTerminart.Size = New System.Drawing.Size(60, 16)
        Me.lblTerminart.TabIndex = 82
        Me.lblTerminart.Text = "Terminart"
        '
        'cmdTerminartDelete
        '
        Me.cmdTerminartDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdTerminartDelete, Nothing)
        Me.cmdTerminartDelete.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdTerminartDelete.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdTerminartDelete.Image = CType(resources.GetObject("cmdTerminartDelete.Image"), System.Drawing.Image)
        Me.cmdTerminartDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdTerminartDelete.Location = New System.Drawing.Point(376, 256)
        Me.cmdTerminartDelete.Name = "cmdTerminartDelete"
        Me.cmdTerminartDelete.Size = New System.Drawing.Size(33, 29)
        Me.cmdTerminartDelete.TabIndex = 81
        Me.cmdTerminartDelete.UseVisualStyleBackColor = True
        '
        'cmdTerminartRefresh
        '
        Me.cmdTerminartRefresh.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdTerminartRefresh, Nothing)
        Me.cmdTerminartRefresh.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdTerminartRefresh.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdTerminartRefresh.Image = CType(resources.GetObject("cmdTerminartRefresh.Image"), System.Drawing.Image)
        Me.cmdTerminartRefresh.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdTerminartRefresh.Location = New System.Drawing.Point(344, 256)
        Me.cmdTerminartRefresh.Name = "cmdTerminartRefresh"
        Me.cmdTerminartRefresh.Size = New System.Drawing.Size(33, 29)
        Me.cmdTerminartRefresh.TabIndex = 80
        Me.cmdTerminartRefresh.UseVisualStyleBackColor = True
        '
        'cmdTerminartSave
        '
        Me.cmdTerminartSave.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdTerminartSave, Nothing)
        Me.cmdTerminartSave.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdTerminartSave.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdTerminartSave.Image = CType(resources.GetObject("cmdTerminartSave.Image"), System.Drawing.Image)
        Me.cmdTerminartSave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdTerminartSave.Location = New System.Drawing.Point(312, 256)
        Me.cmdTerminartSave.Name = "cmdTerminartSave"
        Me.cmdTerminartSave.Size = New System.Drawing.Size(33, 29)
        Me.cmdTerminartSave.TabIndex = 79
        Me.cmdTerminartSave.UseVisualStyleBackColor = True
        '
        'cmbTerminart
        '
        Me.BallTT.SetBalloonText(Me.cmbTerminart, Nothing)
        Me.cmbTerminart.FormattingEnabled = True
        Me.cmbTerminart.Location = New System.Drawing.Point(113, 260)
        Me.cmbTerminart.Name = "cmbTerminart"
        Me.cmbTerminart.Size = New System.Drawing.Size(193, 23)
        Me.cmbTerminart.TabIndex = 78
        '
        'lblZulassungsart
        '
        Me.lblZulassungsart.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblZulassungsart, Nothing)
        Me.lblZulassungsart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZulassungsart.Location = New System.Drawing.Point(21, 218)
        Me.lblZulassungsart.Name = "lblZulassungsart"
        Me.lblZulassungsart.Size = New System.Drawing.Size(88, 16)
        Me.lblZulassungsart.TabIndex = 77
        Me.lblZulassungsart.Text = "Zulassungsart"
        '
        'cmdZulassungsartDelete
        '
        Me.cmdZulassungsartDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdZulassungsartDelete, Nothing)
        Me.cmdZulassungsartDelete.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdZulassungsartDelete.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdZulassungsartDelete.Image = CType(resources.GetObject("cmdZulassungsartDelete.Image"), System.Drawing.Image)
        Me.cmdZulassungsartDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdZulassungsartDelete.Location = New System.Drawing.Point(376, 205)
        Me.cmdZulassungsartDelete.Name = "cmdZulassungsartDelete"
        Me.cmdZulassungsartDelete.Size = New System.Drawing.Size(33, 29)
        Me.cmdZulassungsartDelete.TabIndex = 76
        Me.cmdZulassungsartDelete.UseVisualStyleBackColor = True
        '
        'cmdZulassungsartRefresh
        '
        Me.cmdZulassungsartRefresh.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdZulassungsartRefresh, Nothing)
        Me.cmdZulassungsartRefresh.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdZulassungsartRefresh.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdZulassungsartRefresh.Image = CType(resources.GetObject("cmdZulassungsartRefresh.Image"), System.Drawing.Image)
        Me.cmdZulassungsartRefresh.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdZulassungsartRefresh.Location = New System.Drawing.Point(344, 205)
        Me.cmdZulassungsartRefresh.Name = "cmdZulassungsartRefresh"
        Me.cmdZulassungsartRefresh.Size = New System.Drawing.Size(33, 29)
        Me.cmdZulassungsartRefresh.TabIndex = 75
        Me.cmdZulassungsartRefresh.UseVisualStyleBackColor = True
        '
        'cmdZulassungsartSave
        '
        Me.cmdZulassungsartSave.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdZulassungsartSave, Nothing)
        Me.cmdZulassungsartSave.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdZulassungsartSave.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdZulassungsartSave.Image = CType(resources.GetObject("cmdZulassungsartSave.Image"), System.Drawing.Image)
        Me.cmdZulassungsartSave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdZulassungsartSave.Location = New System.Drawing.Point(312, 205)
        Me.cmdZulassungsartSave.Name = "cmdZulassungsartSave"
        Me.cmdZulassungsartSave.Size = New System.Drawing.Size(33, 29)
        Me.cmdZulassungsartSave.TabIndex = 74
        Me.cmdZulassungsartSave.UseVisualStyleBackColor = True
        '
        'cmbZulassungsart
        '
        Me.BallTT.SetBalloonText(Me.cmbZulassungsart, Nothing)
        Me.cmbZulassungsart.FormattingEnabled = True
        Me.cmbZulassungsart.Location = New System.Drawing.Point(113, 211)
        Me.cmbZulassungsart.Name = "cmbZulassungsart"
        Me.cmbZulassungsart.Size = New System.Drawing.Size(193, 23)
        Me.cmbZulassungsart.TabIndex = 73
        '
        'lblAufbau
        '
        Me.lblAufbau.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblAufbau, Nothing)
        Me.lblAufbau.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAufbau.Location = New System.Drawing.Point(21, 189)
        Me.lblAufbau.Name = "lblAufbau"
        Me.lblAufbau.Size = New System.Drawing.Size(47, 16)
        Me.lblAufbau.TabIndex = 72
        Me.lblAufbau.Text = "Aufbau"
        '
        'cmdDeleteAufbau
        '
        Me.cmdDeleteAufbau.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteAufbau, Nothing)
        Me.cmdDeleteAufbau.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteAufbau.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteAufbau.Image = CType(resources.GetObject("cmdDeleteAufbau.Image"), System.Drawing.Image)
        Me.cmdDeleteAufbau.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteAufbau.Location = New System.Drawing.Point(376, 176)
        Me.cmdDeleteAufbau.Name = "cmdDeleteAufbau"
        Me.cmdDeleteAufbau.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteAufbau.TabIndex = 71
        Me.cmdDeleteAufbau.UseVisualStyleBackColor = True
        '
        'cmdRefreshAufbau
        '
        Me.cmdRefreshAufbau.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshAufbau, Nothing)
        Me.cmdRefreshAufbau.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshAufbau.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshAufbau.Image = CType(resources.GetObject("cmdRefreshAufbau.Image"), System.Drawing.Image)
        Me.cmdRefreshAufbau.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshAufbau.Location = New System.Drawing.Point(344, 176)
        Me.cmdRefreshAufbau.Name = "cmdRefreshAufbau"
        Me.cmdRefreshAufbau.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshAufbau.TabIndex = 70
        Me.cmdRefreshAufbau.UseVisualStyleBackColor = True
        '
        'cmdSaveAufbau
        '
        Me.cmdSaveAufbau.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveAufbau, Nothing)
        Me.cmdSaveAufbau.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveAufbau.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveAufbau.Image = CType(resources.GetObject("cmdSaveAufbau.Image"), System.Drawing.Image)
        Me.cmdSaveAufbau.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveAufbau.Location = New System.Drawing.Point(312, 176)
        Me.cmdSaveAufbau.Name = "cmdSaveAufbau"
        Me.cmdSaveAufbau.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveAufbau.TabIndex = 69
        Me.cmdSaveAufbau.UseVisualStyleBackColor = True
        '
        'cmbAufbau
        '
        Me.BallTT.SetBalloonText(Me.cmbAufbau, Nothing)
        Me.cmbAufbau.FormattingEnabled = True
        Me.cmbAufbau.Location = New System.Drawing.Point(113, 182)
        Me.cmbAufbau.Name = "cmbAufbau"
        Me.cmbAufbau.Size = New System.Drawing.Size(193, 23)
        Me.cmbAufbau.TabIndex = 68
        '
        'lblTreibstoff
        '
        Me.lblTreibstoff.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblTreibstoff, Nothing)
        Me.lblTreibstoff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTreibstoff.Location = New System.Drawing.Point(21, 160)
        Me.lblTreibstoff.Name = "lblTreibstoff"
        Me.lblTreibstoff.Size = New System.Drawing.Size(59, 16)
        Me.lblTreibstoff.TabIndex = 67
        Me.lblTreibstoff.Text = "Treibstoff"
        '
        'cmdDeleteTreibstoff
        '
        Me.cmdDeleteTreibstoff.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteTreibstoff, Nothing)
        Me.cmdDeleteTreibstoff.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteTreibstoff.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteTreibstoff.Image = CType(resources.GetObject("cmdDeleteTreibstoff.Image"), System.Drawing.Image)
        Me.cmdDeleteTreibstoff.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteTreibstoff.Location = New System.Drawing.Point(376, 147)
        Me.cmdDeleteTreibstoff.Name = "cmdDeleteTreibstoff"
        Me.cmdDeleteTreibstoff.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteTreibstoff.TabIndex = 66
        Me.cmdDeleteTreibstoff.UseVisualStyleBackColor = True
        '
        'cmdRefreshTreibstoff
        '
        Me.cmdRefreshTreibstoff.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshTreibstoff, Nothing)
        Me.cmdRefreshTreibstoff.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshTreibstoff.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshTreibstoff.Image = CType(resources.GetObject("cmdRefreshTreibstoff.Image"), System.Drawing.Image)
        Me.cmdRefreshTreibstoff.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshTreibstoff.Location = New System.Drawing.Point(344, 147)
        Me.cmdRefreshTreibstoff.Name = "cmdRefreshTreibstoff"
        Me.cmdRefreshTreibstoff.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshTreibstoff.TabIndex = 65
        Me.cmdRefreshTreibstoff.UseVisualStyleBackColor = True
        '
        'cmdSaveTreibstoff
        '
        Me.cmdSaveTreibstoff.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveTreibstoff, Nothing)
        Me.cmdSaveTreibstoff.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveTreibstoff.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveTreibstoff.Image = CType(resources.GetObject("cmdSaveTreibstoff.Image"), System.Drawing.Image)
        Me.cmdSaveTreibstoff.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveTreibstoff.Location = New System.Drawing.Point(312, 147)
        Me.cmdSaveTreibstoff.Name = "cmdSaveTreibstoff"
        Me.cmdSaveTreibstoff.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveTreibstoff.TabIndex = 64
        Me.cmdSaveTreibstoff.UseVisualStyleBackColor = True
        '
        'cmbTreibstoff
        '
        Me.BallTT.SetBalloonText(Me.cmbTreibstoff, Nothing)
        Me.cmbTreibstoff.FormattingEnabled = True
        Me.cmbTreibstoff.Location = New System.Drawing.Point(113, 153)
        Me.cmbTreibstoff.Name = "cmbTreibstoff"
        Me.cmbTreibstoff.Size = New System.Drawing.Size(193, 23)
        Me.cmbTreibstoff.TabIndex = 63
        '
        'lblKlasse
        '
        Me.lblKlasse.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblKlasse, Nothing)
        Me.lblKlasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKlasse.Location = New System.Drawing.Point(21, 131)
        Me.lblKlasse.Name = "lblKlasse"
        Me.lblKlasse.Size = New System.Drawing.Size(47, 16)
        Me.lblKlasse.TabIndex = 62
        Me.lblKlasse.Text = "Klasse"
        '
        'cmdDeleteKlasse
        '
        Me.cmdDeleteKlasse.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteKlasse, Nothing)
        Me.cmdDeleteKlasse.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteKlasse.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteKlasse.Image = CType(resources.GetObject("cmdDeleteKlasse.Image"), System.Drawing.Image)
        Me.cmdDeleteKlasse.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteKlasse.Location = New System.Drawing.Point(376, 118)
        Me.cmdDeleteKlasse.Name = "cmdDeleteKlasse"
        Me.cmdDeleteKlasse.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteKlasse.TabIndex = 61
        Me.cmdDeleteKlasse.UseVisualStyleBackColor = True
        '
        'cmdRefreshKlasse
        '
        Me.cmdRefreshKlasse.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshKlasse, Nothing)
        Me.cmdRefreshKlasse.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshKlasse.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshKlasse.Image = CType(resources.GetObject("cmdRefreshKlasse.Image"), System.Drawing.Image)
        Me.cmdRefreshKlasse.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshKlasse.Location = New System.Drawing.Point(344, 118)
        Me.cmdRefreshKlasse.Name = "cmdRefreshKlasse"
        Me.cmdRefreshKlasse.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshKlasse.TabIndex = 60
        Me.cmdRefreshKlasse.UseVisualStyleBackColor = True
        '
        'cmdSaveKlasse
        '
        Me.cmdSaveKlasse.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSaveKlasse, Nothing)
        Me.cmdSaveKlasse.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSaveKlasse.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSaveKlasse.Image = CType(resources.GetObject("cmdSaveKlasse.Image"), System.Drawing.Image)
        Me.cmdSaveKlasse.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSaveKlasse.Location = New System.Drawing.Point(312, 118)
        Me.cmdSaveKlasse.Name = "cmdSaveKlasse"
        Me.cmdSaveKlasse.Size = New System.Drawing.Size(33, 29)
        Me.cmdSaveKlasse.TabIndex = 59
        Me.cmdSaveKlasse.UseVisualStyleBackColor = True
        '
        'cmbKlasse
        '
        Me.BallTT.SetBalloonText(Me.cmbKlasse, Nothing)
        Me.cmbKlasse.FormattingEnabled = True
        Me.cmbKlasse.Location = New System.Drawing.Point(113, 124)
        Me.cmbKlasse.Name = "cmbKlasse"
        Me.cmbKlasse.Size = New System.Drawing.Size(193, 23)
        Me.cmbKlasse.TabIndex = 58
        '
        'cmdDeleteBaureihe
        '
        Me.cmdDeleteBaureihe.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDeleteBaureihe, Nothing)
        Me.cmdDeleteBaureihe.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDeleteBaureihe.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDeleteBaureihe.Image = CType(resources.GetObject("cmdDeleteBaureihe.Image"), System.Drawing.Image)
        Me.cmdDeleteBaureihe.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDeleteBaureihe.Location = New System.Drawing.Point(376, 89)
        Me.cmdDeleteBaureihe.Name = "cmdDeleteBaureihe"
        Me.cmdDeleteBaureihe.Size = New System.Drawing.Size(33, 29)
        Me.cmdDeleteBaureihe.TabIndex = 57
        Me.cmdDeleteBaureihe.UseVisualStyleBackColor = True
        '
        'cmdRefreshBR
        '
        Me.cmdRefreshBR.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdRefreshBR, Nothing)
        Me.cmdRefreshBR.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdRefreshBR.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdRefreshBR.Image = CType(resources.GetObject("cmdRefreshBR.Image"), System.Drawing.Image)
        Me.cmdRefreshBR.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdRefreshBR.Location = New System.Drawing.Point(344, 89)
        Me.cmdRefreshBR.Name = "cmdRefreshBR"
        Me.cmdRefreshBR.Size = New System.Drawing.Size(33, 29)
        Me.cmdRefreshBR.TabIndex = 56
        Me.cmdRefreshBR.UseVisualStyleBackColor = True
        '
        'cmdUpdateBaureihe
        '
        Me.cmdUpdateBaureihe.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdUpdateBaureihe, Nothing)
        Me.cmdUpdateBaureihe.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdUpdateBaureihe.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdUpdateBaureihe.Image = CType(resources.GetObject("cmdUpdateBaureihe.Image"), System.Drawing.Image)
        Me.cmdUpdateBaureihe.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdUpdateBaureihe.Location = New System.Drawing.Point(312, 89)
        Me.cmdUpdateBaureihe.Name = "cmdUpdateBaureihe"
        Me.cmdUpdateBaureihe.Size = New System.Drawing.Size(33, 29)
        Me.cmdUpdateBaureihe.TabIndex = 55
        Me.cmdUpdateBaureihe.UseVisualStyleBackColor = True
        '
        'cmbBaureihe
        '
        Me.BallTT.SetBalloonText(Me.cmbBaureihe, Nothing)
        Me.cmbBaureihe.FormattingEnabled = True
        Me.cmbBaureihe.Location = New System.Drawing.Point(113, 95)
        Me.cmbBaureihe.Name = "cmbBaureihe"
        Me.cmbBaureihe.Size = New System.Drawing.Size(193, 23)
        Me.cmbBaureihe.TabIndex = 54
        '
        'lblBaureihe
        '
        Me.lblBaureihe.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBaureihe, Nothing)
        Me.lblBaureihe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaureihe.Location = New System.Drawing.Point(21, 102)
        Me.lblBaureihe.Name = "lblBaureihe"
        Me.lblBaureihe.Size = New System.Drawing.Size(58, 16)
        Me.lblBaureihe.TabIndex = 53
        Me.lblBaureihe.Text = "Baureihe"
        '
        'cmbHersteller
        '
        Me.cmbHersteller.AccessibleDescription = "Hersteller"
        Me.cmbHersteller.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BallTT.SetBalloonText(Me.cmbHersteller, Nothing)
        Me.cmbHersteller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHersteller.FormattingEnabled = True
        Me.cmbHersteller.Location = New System.Drawing.Point(113, 54)
        Me.cmbHersteller.Name = "cmbHersteller"
        Me.cmbHersteller.Size = New System.Drawing.Size(193, 23)
        Me.cmbHersteller.TabIndex = 52
        '
        'lblHersteller
        '
        Me.lblHersteller.AutoSize = True
        Me.lblHersteller.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BallTT.SetBalloonText(Me.lblHersteller, Nothing)
        Me.lblHersteller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHersteller.Location = New System.Drawing.Point(21, 62)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.Size = New System.Drawing.Size(61, 15)
        Me.lblHersteller.TabIndex = 51
        Me.lblHersteller.Text = "Hersteller"
        '
        'lblBasisdatenTitel
        '
        Me.lblBasisdatenTitel.AutoSize = True
        Me.BallTT.SetBalloonText(Me.lblBasisdatenTitel, Nothing)
        Me.lblBasisdatenTitel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasisdatenTitel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBasisdatenTitel.Location = New System.Drawing.Point(20, 24)
        Me.lblBasisdatenTitel.Name = "lblBasisdatenTitel"
        Me.lblBasisdatenTitel.Size = New System.Drawing.Size(259, 22)
        Me.lblBasisdatenTitel.TabIndex = 2
        Me.lblBasisdatenTitel.Text = "Verwaltung der Basisdaten"
        '
        'tabProgrammSettings
        '
        Me.tabProgrammSettings.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BallTT.SetBalloonText(Me.tabProgrammSettings, Nothing)
        Me.tabProgrammSettings.Controls.Add(Me.PslPanel1)
        Me.tabProgrammSettings.Controls.Add(Me.pnlKalender)
        Me.tabProgrammSettings.Controls.Add(Me.pnlWährung)
        Me.tabProgrammSettings.Controls.Add(Me.pnlSprachen)
        Me.tabProgrammSettings.Location = New System.Drawing.Point(4, 24)
        Me.tabProgrammSettings.Name = "tabProgrammSettings"
        Me.tabProgrammSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProgrammSettings.Size = New System.Drawing.Size(752, 358)
        Me.tabProgrammSettings.TabIndex = 2
        Me.tabProgrammSettings.Text = "Programm-Settings"
        '
        'PslPanel1
        '
        Me.BallTT.SetBalloonText(Me.PslPanel1, Nothing)
        Me.PslPanel1.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.PslPanel1.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Round
        Me.PslPanel1.CaptionBeginColor = System.Drawing.SystemColors.ControlLight
        Me.PslPanel1.CaptionEndColor = System.Drawing.SystemColors.ControlLight
        Me.PslPanel1.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PslPanel1.CaptionHeight = 22
        Me.PslPanel1.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.top
        Me.PslPanel1.CaptionText = "Feiertage Farbeinstellungen"
        Me.PslPanel1.CaptionVisible = True
        Me.PslPanel1.Controls.Add(Me.CmdSTLC)
        Me.PslPanel1.Controls.Add(Me.panSTLC)
        Me.PslPanel1.Controls.Add(Me.CmdWLC)
        Me.PslPanel1.Controls.Add(Me.panWLC)
        Me.PslPanel1.Controls.Add(Me.panWALC)
        Me.PslPanel1.Controls.Add(Me.CmdWALC)
        Me.PslPanel1.Controls.Add(Me.cmdStephanstag)
        Me.PslPanel1.Controls.Add(Me.panColorSt)
        Me.PslPanel1.Controls.Add(Me.cmdWeihnachtenColor)
        Me.PslPanel1.Controls.Add(Me.panColorWN)
        Me.PslPanel1.Controls.Add(Me.panColorWNA)
        Me.PslPanel1.Controls.Add(Me.cmdWeinachtsabendColor)
        Me.PslPanel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PslPanel1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PslPanel1.GradientEnd = System.Drawing.Color.White
        Me.PslPanel1.GradientStart = System.Drawing.SystemColors.Control
        Me.PslPanel1.Location = New System.Drawing.Point(363, 19)
        Me.PslPanel1.Name = "PslPanel1"
        Me.PslPanel1.PanelIcon = Nothing
        Me.PslPanel1.PanelIconVisible = False
        Me.PslPanel1.Size = New System.Drawing.Size(331, 243)
        Me.PslPanel1.TabIndex = 12
        Me.PslPanel1.TextAntialias = True
        '
        'CmdSTLC
        '
        Me.BallTT.SetBalloonText(Me.CmdSTLC, "26. Dezember Textfarbe")
        Me.CmdSTLC.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.CmdSTLC.Location = New System.Drawing.Point(43, 61)
        Me.CmdSTLC.Name = "CmdSTLC"
        Me.CmdSTLC.Size = New System.Drawing.Size(118, 23)
        Me.CmdSTLC.TabIndex = 11
        Me.CmdSTLC.Text = "26.12. Label Color"
        '
        'panSTLC
        '
        Me.BallTT.SetBalloonText(Me.panSTLC, Nothing)
        Me.panSTLC.Location = New System.Drawing.Point(11, 65)
        Me.panSTLC.Name = "panSTLC"
        Me.panSTLC.Size = New System.Drawing.Size(24, 19)
        Me.panSTLC.TabIndex = 10
        '
        'CmdWLC
        '
        Me.BallTT.SetBalloonText(Me.CmdWLC, "25. Dezember Textfarbe")
        Me.CmdWLC.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.CmdWLC.Location = New System.Drawing.Point(43, 36)
        Me.CmdWLC.Name = "CmdWLC"
        Me.CmdWLC.Size = New System.Drawing.Size(118, 23)
        Me.CmdWLC.TabIndex = 9
        Me.CmdWLC.Text = "25.12. Label Color"
        '
        'panWLC
        '
        Me.BallTT.SetBalloonText(Me.panWLC, Nothing)
        Me.panWLC.Location = New System.Drawing.Point(11, 40)
        Me.panWLC.Name = "panWLC"
        Me.panWLC.Size = New System.Drawing.Size(24, 19)
        Me.panWLC.TabIndex = 8
        '
        'panWALC
        '
        Me.BallTT.SetBalloonText(Me.panWALC, Nothing)
        Me.panWALC.Location = New System.Drawing.Point(11, 15)
        Me.panWALC.Name = "panWALC"
        Me.panWALC.Size = New System.Drawing.Size(24, 19)
        Me.panWALC.TabIndex = 7
        '
        'CmdWALC
        '
        Me.BallTT.SetBalloonText(Me.CmdWALC, "24. Dezember Textfarbe")
        Me.CmdWALC.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.CmdWALC.Location = New System.Drawing.Point(43, 13)
        Me.CmdWALC.Name = "CmdWALC"
        Me.CmdWALC.Size = New System.Drawing.Size(118, 23)
        Me.CmdWALC.TabIndex = 6
        Me.CmdWALC.Text = "24.12. Label Color "
        '
        'cmdStephanstag
        '
        Me.BallTT.SetBalloonText(Me.cmdStephanstag, "26. Dezember Hintergrundfarbe")
        Me.cmdStephanstag.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.cmdStephanstag.Location = New System.Drawing.Point(199, 61)
        Me.cmdStephanstag.Name = "cmdStephanstag"
        Me.cmdStephanstag.Size = New System.Drawing.Size(118, 23)
        Me.cmdStephanstag.TabIndex = 5
        Me.cmdStephanstag.Text = "26.12. Color"
        '
        'panColorSt
        '
        Me.BallTT.SetBalloonText(Me.panColorSt, Nothing)
        Me.panColorSt.Location = New System.Drawing.Point(167, 65)
        Me.panColorSt.Name = "panColorSt"
        Me.panColorSt.Size = New System.Drawing.Size(24, 19)
        Me.panColorSt.TabIndex = 4
        '
        'cmdWeihnachtenColor
        '
        Me.BallTT.SetBalloonText(Me.cmdWeihnachtenColor, "25. Dezember Hintergrundfarbe")
        Me.cmdWeihnachtenColor.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.cmdWeihnachtenColor.Location = New System.Drawing.Point(199, 36)
        Me.cmdWeihnachtenColor.Name = "cmdWeihnachtenColor"
        Me.cmdWeihnachtenColor.Size = New System.Drawing.Size(118, 23)
        Me.cmdWeihnachtenColor.TabIndex = 3
        Me.cmdWeihnachtenColor.Text = "25.12. Color"
        '
        'panColorWN
        '
        Me.BallTT.SetBalloonText(Me.panColorWN, Nothing)
        Me.panColorWN.Location = New System.Drawing.Point(167, 40)
        Me.panColorWN.Name = "panColorWN"
        Me.panColorWN.Size = New System.Drawing.Size(24, 19)
        Me.panColorWN.TabIndex = 2
        '
        'panColorWNA
        '
        Me.BallTT.SetBalloonText(Me.panColorWNA, Nothing)
        Me.panColorWNA.Location = New System.Drawing.Point(167, 15)
        Me.panColorWNA.Name = "panColorWNA"
        Me.panColorWNA.Size = New System.Drawing.Size(24, 19)
        Me.panColorWNA.TabIndex = 1
        '
        'cmdWeinachtsabendColor
        '
        Me.BallTT.SetBalloonText(Me.cmdWeinachtsabendColor, "24. Dezember Hintergrundfarbe")
        Me.cmdWeinachtsabendColor.ButtonTheme = fsButton.fsButton.Themes.Corporate
        Me.cmdWeinachtsabendColor.Location = New System.Drawing.Point(199, 13)
        Me.cmdWeinachtsabendColor.Name = "cmdWeinachtsabendColor"
        Me.cmdWeinachtsabendColor.Size = New System.Drawing.Size(118, 23)
        Me.cmdWeinachtsabendColor.TabIndex = 0
        Me.cmdWeinachtsabendColor.Text = "24.12. Color "
        '
        'pnlKalender
        '
        Me.BallTT.SetBalloonText(Me.pnlKalender, Nothing)
        Me.pnlKalender.BorderColor = System.Drawing.Color.AliceBlue
        Me.pnlKalender.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Round
        Me.pnlKalender.CaptionBeginColor = System.Drawing.SystemColors.ControlLight
        Me.pnlKalender.CaptionEndColor = System.Drawing.SystemColors.ControlLight
        Me.pnlKalender.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKalender.CaptionHeight = 22
        Me.pnlKalender.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.top
        Me.pnlKalender.CaptionText = "Kalender"
        Me.pnlKalender.CaptionVisible = True
        Me.pnlKalender.Controls.Add(Me.lblMinutenVorStart)
        Me.pnlKalender.Controls.Add(Me.lblErinnerung)
        Me.pnlKalender.Controls.Add(Me.numKalUD)
        Me.pnlKalender.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.pnlKalender.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKalender.GradientEnd = System.Drawing.Color.White
        Me.pnlKalender.GradientStart = System.Drawing.SystemColors.Control
        Me.pnlKalender.Location = New System.Drawing.Point(6, 146)
        Me.pnlKalender.Name = "pnlKalender"
        Me.pnlKalender.PanelIcon = Nothing
        Me.pnlKalender.PanelIconVisible = False
        Me.pnlKalender.Size = New System.Drawing.Size(334, 116)
        Me.pnlKalender.TabIndex = 10
        Me.pnlKalender.TextAntialias = True
        '
        'lblMinutenVorStart
        '
        Me.lblMinutenVorStart.AutoSize = True
        Me.lblMinutenVorStart.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.lblMinutenVorStart, Nothing)
        Me.lblMinutenVorStart.Location = New System.Drawing.Point(128, 19)
        Me.lblMinutenVorStart.Name = "lblMinutenVorStart"
        Me.lblMinutenVorStart.Size = New System.Drawing.Size(149, 15)
        Me.lblMinutenVorStart.TabIndex = 2
        Me.lblMinutenVorStart.Text = "Minuten vor Start anzeigen"
        '
        'lblErinnerung
        '
        Me.lblErinnerung.AutoSize = True
        Me.lblErinnerung.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.lblErinnerung, Nothing)
        Me.lblErinnerung.Location = New System.Drawing.Point(13, 19)
        Me.lblErinnerung.Name = "lblErinnerung"
        Me.lblErinnerung.Size = New System.Drawing.Size(65, 15)
        Me.lblErinnerung.TabIndex = 1
        Me.lblErinnerung.Text = "Erinnerung"
        '
        'numKalUD
        '
        Me.BallTT.SetBalloonText(Me.numKalUD, Nothing)
        Me.numKalUD.Location = New System.Drawing.Point(84, 16)
        Me.numKalUD.Name = "numKalUD"
        Me.numKalUD.Size = New System.Drawing.Size(36, 23)
        Me.numKalUD.TabIndex = 0
        Me.numKalUD.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'pnlWährung
        '
        Me.BallTT.SetBalloonText(Me.pnlWährung, Nothing)
        Me.pnlWährung.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlWährung.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Round
        Me.pnlWährung.CaptionBeginColor = System.Drawing.SystemColors.ControlLight
        Me.pnlWährung.CaptionEndColor = System.Drawing.SystemColors.ControlLight
        Me.pnlWährung.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlWährung.CaptionHeight = 22
        Me.pnlWährung.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.top
        Me.pnlWährung.CaptionText = "Währung"
        Me.pnlWährung.CaptionVisible = True
        Me.pnlWährung.Controls.Add(Me.radUSD)
        Me.pnlWährung.Controls.Add(Me.radEURO)
        Me.pnlWährung.Controls.Add(Me.radCHF)
        Me.pnlWährung.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.pnlWährung.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlWährung.GradientEnd = System.Drawing.Color.White
        Me.pnlWährung.GradientStart = System.Drawing.SystemColors.Control
        Me.pnlWährung.Location = New System.Drawing.Point(216, 19)
        Me.pnlWährung.Name = "pnlWährung"
        Me.pnlWährung.PanelIcon = Nothing
        Me.pnlWährung.PanelIconVisible = False
        Me.pnlWährung.Size = New System.Drawing.Size(124, 121)
        Me.pnlWährung.TabIndex = 10
        Me.pnlWährung.TextAntialias = True
        '
        'radUSD
        '
        Me.radUSD.AutoSize = True
        Me.radUSD.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.radUSD, Nothing)
        Me.radUSD.Location = New System.Drawing.Point(20, 62)
        Me.radUSD.Name = "radUSD"
        Me.radUSD.Size = New System.Drawing.Size(47, 19)
        Me.radUSD.TabIndex = 11
        Me.radUSD.Text = "USD"
        Me.radUSD.UseVisualStyleBackColor = False
        '
        'radEURO
        '
        Me.radEURO.AutoSize = True
        Me.radEURO.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.radEURO, Nothing)
        Me.radEURO.Location = New System.Drawing.Point(20, 37)
        Me.radEURO.Name = "radEURO"
        Me.radEURO.Size = New System.Drawing.Size(55, 19)
        Me.radEURO.TabIndex = 10
        Me.radEURO.Text = "EURO"
        Me.radEURO.UseVisualStyleBackColor = False
        '
        'radCHF
        '
        Me.radCHF.AutoSize = True
        Me.radCHF.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.radCHF, Nothing)
        Me.radCHF.Checked = True
        Me.radCHF.Location = New System.Drawing.Point(20, 13)
        Me.radCHF.Name = "radCHF"
        Me.radCHF.Size = New System.Drawing.Size(48, 19)
        Me.radCHF.TabIndex = 9
        Me.radCHF.TabStop = True
        Me.radCHF.Text = "CHF"
        Me.radCHF.UseVisualStyleBackColor = False
        '
        'pnlSprachen
        '
        Me.BallTT.SetBalloonText(Me.pnlSprachen, Nothing)
        Me.pnlSprachen.BorderColor = System.Drawing.Color.AliceBlue
        Me.pnlSprachen.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Round
        Me.pnlSprachen.CaptionBeginColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSprachen.CaptionEndColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSprachen.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSprachen.CaptionHeight = 22
        Me.pnlSprachen.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.top
        Me.pnlSprachen.CaptionText = "Sprachen"
        Me.pnlSprachen.CaptionVisible = True
        Me.pnlSprachen.Controls.Add(Me.radEnglisch)
        Me.pnlSprachen.Controls.Add(Me.radDeutsch)
        Me.pnlSprachen.Controls.Add(Me.PictureBox2)
        Me.pnlSprachen.Controls.Add(Me.PictureBox1)
        Me.pnlSprachen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.pnlSprachen.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSprachen.GradientEnd = System.Drawing.Color.White
        Me.pnlSprachen.GradientStart = System.Drawing.SystemColors.Control
        Me.pnlSprachen.Location = New System.Drawing.Point(6, 19)
        Me.pnlSprachen.Name = "pnlSprachen"
        Me.pnlSprachen.PanelIcon = Nothing
        Me.pnlSprachen.PanelIconVisible = False
        Me.pnlSprachen.Size = New System.Drawing.Size(182, 121)
        Me.pnlSprachen.TabIndex = 9
        Me.pnlSprachen.TextAntialias = True
        '
        'radEnglisch
        '
        Me.radEnglisch.AutoSize = True
        Me.radEnglisch.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.radEnglisch, Nothing)
        Me.radEnglisch.Location = New System.Drawing.Point(57, 39)
        Me.radEnglisch.Name = "radEnglisch"
        Me.radEnglisch.Size = New System.Drawing.Size(69, 19)
        Me.radEnglisch.TabIndex = 8
        Me.radEnglisch.Text = "Englisch"
        Me.radEnglisch.UseVisualStyleBackColor = False
        '
        'radDeutsch
        '
        Me.radDeutsch.AutoSize = True
        Me.radDeutsch.BackColor = System.Drawing.Color.Transparent
        Me.BallTT.SetBalloonText(Me.radDeutsch, Nothing)
        Me.radDeutsch.Checked = True
        Me.radDeutsch.Location = New System.Drawing.Point(57, 14)
        Me.radDeutsch.Name = "radDeutsch"
        Me.radDeutsch.Size = New System.Drawing.Size(68, 19)
        Me.radDeutsch.TabIndex = 7
        Me.radDeutsch.TabStop = True
        Me.radDeutsch.Text = "Deutsch"
        Me.radDeutsch.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.BallTT.SetBalloonText(Me.PictureBox2, "Programm auf Englisch umstellen")
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 43)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.BallTT.SetBalloonText(Me.PictureBox1, "Programm auf Deutsch umstellen")
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 21)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'OFD
        '
        Me.OFD.FileName = "Fahrzeuge.accdb"
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdSchliessen, Nothing)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(608, 403)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
        Me.cmdSchliessen.TabIndex = 2
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'BallTT
        '
        Me.BallTT.BackColor = System.Drawing.SystemColors.Info
        Me.BallTT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BallTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BallTT.Title = "Hinweis"
        '
        'cmdDashboardHelp
        '
        Me.cmdDashboardHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BallTT.SetBalloonText(Me.cmdDashboardHelp, "Hilfe öffnen")
        Me.cmdDashboardHelp.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdDashboardHelp.BtnStyle = MyXPButton.emunType.XPStyle.VistaStyle
        Me.cmdDashboardHelp.Image = CType(resources.GetObject("cmdDashboardHelp.Image"), System.Drawing.Image)
        Me.cmdDashboardHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDashboardHelp.Location = New System.Drawing.Point(14, 410)
        Me.cmdDashboardHelp.Name = "cmdDashboardHelp"
        Me.cmdDashboardHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdDashboardHelp.TabIndex = 89
        Me.cmdDashboardHelp.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdDashboardHelp)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.tabSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "Einstellungen"
        Me.tabSettings.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Basisdaten.ResumeLayout(False)
        Me.Basisdaten.PerformLayout()
        Me.tabProgrammSettings.ResumeLayout(False)
        Me.PslPanel1.ResumeLayout(False)
        Me.pnlKalender.ResumeLayout(False)
        Me.pnlKalender.PerformLayout()
        CType(Me.numKalUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWährung.ResumeLayout(False)
        Me.pnlWährung.PerformLayout()
        Me.pnlSprachen.ResumeLayout(False)
        Me.pnlSprachen.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
