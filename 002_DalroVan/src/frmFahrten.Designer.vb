<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFahrten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFahrten))
        Me.BalTT = New CustomTooltip.BalloonToolTip()
        Me.lblFahrer = New System.Windows.Forms.Label()
        Me.cmbFahrer = New System.Windows.Forms.ComboBox()
        Me.lblArt = New System.Windows.Forms.Label()
        Me.cmbFahrtart = New System.Windows.Forms.ComboBox()
        Me.lblAnlass = New System.Windows.Forms.Label()
        Me.cmbAnlass = New System.Windows.Forms.ComboBox()
        Me.pnlFahrdauer = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.dtpAnkunft = New System.Windows.Forms.DateTimePicker()
        Me.lblAnkunft = New System.Windows.Forms.Label()
        Me.lblAbfahrt = New System.Windows.Forms.Label()
        Me.dtpAbfahrt = New System.Windows.Forms.DateTimePicker()
        Me.pnlFahrdistanz = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.cmdRouteWählen = New MyXPButton.MyXPButton()
        Me.txtBisFahrt = New System.Windows.Forms.TextBox()
        Me.txtVonFahrt = New System.Windows.Forms.TextBox()
        Me.lblBis = New System.Windows.Forms.Label()
        Me.lblVon = New System.Windows.Forms.Label()
        Me.pnlKilometer = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.cmdInputLastKM = New MyXPButton.MyXPButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdAddKm = New MyXPButton.MyXPButton()
        Me.txtGefKM = New System.Windows.Forms.TextBox()
        Me.lblGefKm = New System.Windows.Forms.Label()
        Me.txtBeiAnkunft = New System.Windows.Forms.TextBox()
        Me.txtBeiAbfahrt = New System.Windows.Forms.TextBox()
        Me.lblAnkunftKm = New System.Windows.Forms.Label()
        Me.lblBeiAbfahrt = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.cmdAnlassVerwalten = New MyXPButton.MyXPButton()
        Me.cmdHelp = New MyXPButton.MyXPButton()
        Me.pnlFahrdauer.SuspendLayout
        Me.pnlFahrdistanz.SuspendLayout
        Me.pnlKilometer.SuspendLayout
        Me.SuspendLayout
        '
        'BalTT
        '
        Me.BalTT.BackColor = System.Drawing.SystemColors.Info
        Me.BalTT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BalTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BalTT.Title = "Hinweis"
        '
        'lblFahrer
        '
        Me.lblFahrer.AutoSize = true
        Me.BalTT.SetBalloonText(Me.lblFahrer, Nothing)
        Me.lblFahrer.Location = New System.Drawing.Point(18, 20)
        Me.lblFahrer.Name = "lblFahrer"
        Me.lblFahrer.Size = New System.Drawing.Size(46, 15)
        Me.lblFahrer.TabIndex = 0
        Me.lblFahrer.Text = "Fahrer:"
        '
        'cmbFahrer
        '
        Me.BalTT.SetBalloonText(Me.cmbFahrer, Nothing)
        Me.cmbFahrer.FormattingEnabled = true
        Me.cmbFahrer.Location = New System.Drawing.Point(92, 12)
        Me.cmbFahrer.Name = "cmbFahrer"
        Me.cmbFahrer.Size = New System.Drawing.Size(226, 23)
        Me.cmbFahrer.TabIndex = 1
        '
        'lblArt
        '
        Me.lblArt.AutoSize = true
        Me.BalTT.SetBalloonText(Me.lblArt, Nothing)
        Me.lblArt.Location = New System.Drawing.Point(18, 47)
        Me.lblArt.Name = "lblArt"
        Me.lblArt.Size = New System.Drawing.Size(56, 15)
        Me.lblArt.TabIndex = 2
        Me.lblArt.Text = "Fahrt-Art:"
        '
        'cmbFahrtart
        '
        Me.BalTT.SetBalloonText(Me.cmbFahrtart, Nothing)
        Me.cmbFahrtart.FormattingEnabled = true
        Me.cmbFahrtart.Location = New System.Drawing.Point(94, 40)
        Me.cmbFahrtart.Name = "cmbFahrtart"
        Me.cmbFahrtart.Size = New System.Drawing.Size(136, 23)
        Me.cmbFahrtart.TabIndex = 2
        '
        'lblAnlass
        '
        Me.lblAnlass.AutoSize = true
        Me.BalTT.SetBalloonText(Me.lblAnlass, Nothing)
        Me.lblAnlass.Location = New System.Drawing.Point(18, 75)
        Me.lblAnlass.Name = "lblAnlass"
        Me.lblAnlass.Size = New System.Drawing.Size(48, 15)
        Me.lblAnlass.TabIndex = 4
        Me.lblAnlass.Text = "Anlass:"
        '
        'cmbAnlass
        '
        Me.BalTT.SetBalloonText(Me.cmbAnlass, Nothing)
        Me.cmbAnlass.FormattingEnabled = true
        Me.cmbAnlass.Location = New System.Drawing.Point(94, 67)
        Me.cmbAnlass.Name = "cmbAnlass"
        Me.cmbAnlass.Size = New System.Drawing.Size(221, 23)
        Me.cmbAnlass.TabIndex = 3
        '
        'pnlFahrdauer
        '
        Me.pnlFahrdauer.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BalTT.SetBalloonText(Me.pnlFahrdauer, Nothing)
        Me.pnlFahrdauer.BorderColor = System.Drawing.Color.Gainsboro
        Me.pnlFahrdauer.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Gradient
        Me.pnlFahrdauer.CaptionBeginColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlFahrdauer.CaptionEndColor = System.Drawing.SystemColors.Window
        Me.pnlFahrdauer.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlFahrdauer.CaptionHeight = 22
        Me.pnlFahrdauer.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlFahrdauer.CaptionText = "Fahrdauer"
        Me.pnlFahrdauer.CaptionVisible = true
        Me.pnlFahrdauer.Controls.Add(Me.dtpAnkunft)
        Me.pnlFahrdauer.Controls.Add(Me.lblAnkunft)
        Me.pnlFahrdauer.Controls.Add(Me.lblAbfahrt)
        Me.pnlFahrdauer.Controls.Add(Me.dtpAbfahrt)
        Me.pnlFahrdauer.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.pnlFahrdauer.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlFahrdauer.GradientEnd = System.Drawing.SystemColors.Menu
        Me.pnlFahrdauer.GradientStart = System.Drawing.SystemColors.Window
        Me.pnlFahrdauer.Location = New System.Drawing.Point(21, 115)
        Me.pnlFahrdauer.Name = "pnlFahrdauer"
        Me.pnlFahrdauer.PanelIcon = Nothing
        Me.pnlFahrdauer.PanelIconVisible = false
        Me.pnlFahrdauer.Size = New System.Drawing.Size(244, 102)
        Me.pnlFahrdauer.TabIndex = 7
        Me.pnlFahrdauer.TextAntialias = true
        '
        'dtpAnkunft
        '
        Me.BalTT.SetBalloonText(Me.dtpAnkunft, Nothing)
        Me.dtpAnkunft.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpAnkunft.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAnkunft.Location = New System.Drawing.Point(85, 32)
        Me.dtpAnkunft.Name = "dtpAnkunft"
        Me.dtpAnkunft.Size = New System.Drawing.Size(138, 23)
        Me.dtpAnkunft.TabIndex = 6
        '
        'lblAnkunft
        '
        Me.lblAnkunft.AutoSize = true
        Me.lblAnkunft.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblAnkunft, Nothing)
        Me.lblAnkunft.Location = New System.Drawing.Point(11, 38)
        Me.lblAnkunft.Name = "lblAnkunft"
        Me.lblAnkunft.Size = New System.Drawing.Size(53, 15)
        Me.lblAnkunft.TabIndex = 10
        Me.lblAnkunft.Text = "Ankunft:"
        '
        'lblAbfahrt
        '
        Me.lblAbfahrt.AutoSize = true
        Me.lblAbfahrt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblAbfahrt, Nothing)
        Me.lblAbfahrt.Location = New System.Drawing.Point(11, 14)
        Me.lblAbfahrt.Name = "lblAbfahrt"
        Me.lblAbfahrt.Size = New System.Drawing.Size(50, 15)
        Me.lblAbfahrt.TabIndex = 9
        Me.lblAbfahrt.Text = "Abfahrt:"
        '
        'dtpAbfahrt
        '
        Me.BalTT.SetBalloonText(Me.dtpAbfahrt, Nothing)
        Me.dtpAbfahrt.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpAbfahrt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAbfahrt.Location = New System.Drawing.Point(85, 9)
        Me.dtpAbfahrt.Name = "dtpAbfahrt"
        Me.dtpAbfahrt.Size = New System.Drawing.Size(138, 23)
        Me.dtpAbfahrt.TabIndex = 5
        Me.dtpAbfahrt.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'pnlFahrdistanz
        '
        Me.pnlFahrdistanz.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BalTT.SetBalloonText(Me.pnlFahrdistanz, Nothing)
        Me.pnlFahrdistanz.BorderColor = System.Drawing.Color.Gainsboro
        Me.pnlFahrdistanz.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Gradient
        Me.pnlFahrdistanz.CaptionBeginColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlFahrdistanz.CaptionEndColor = System.Drawing.SystemColors.Window
        Me.pnlFahrdistanz.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlFahrdistanz.CaptionHeight = 22
        Me.pnlFahrdistanz.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlFahrdistanz.CaptionText = "Fahrdistanz"
        Me.pnlFahrdistanz.CaptionVisible = true
        Me.pnlFahrdistanz.Controls.Add(Me.cmdRouteWählen)
        Me.pnlFahrdistanz.Controls.Add(Me.txtBisFahrt)
        Me.pnlFahrdistanz.Controls.Add(Me.txtVonFahrt)
        Me.pnlFahrdistanz.Controls.Add(Me.lblBis)
        Me.pnlFahrdistanz.Controls.Add(Me.lblVon)
        Me.pnlFahrdistanz.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.pnlFahrdistanz.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlFahrdistanz.GradientEnd = System.Drawing.SystemColors.Menu
        Me.pnlFahrdistanz.GradientStart = System.Drawing.SystemColors.Window
        Me.pnlFahrdistanz.Location = New System.Drawing.Point(292, 115)
        Me.pnlFahrdistanz.Name = "pnlFahrdistanz"
        Me.pnlFahrdistanz.PanelIcon = Nothing
        Me.pnlFahrdistanz.PanelIconVisible = false
        Me.pnlFahrdistanz.Size = New System.Drawing.Size(244, 263)
        Me.pnlFahrdistanz.TabIndex = 12
        Me.pnlFahrdistanz.TextAntialias = true
        '
        'cmdRouteWählen
        '
        Me.cmdRouteWählen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdRouteWählen, "Wählen Sie eine bereits gespeicherte Route aus.")
        Me.cmdRouteWählen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdRouteWählen.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdRouteWählen.Image = CType(resources.GetObject("cmdRouteWählen.Image"),System.Drawing.Image)
        Me.cmdRouteWählen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRouteWählen.Location = New System.Drawing.Point(50, 187)
        Me.cmdRouteWählen.Name = "cmdRouteWählen"
        Me.cmdRouteWählen.Size = New System.Drawing.Size(182, 35)
        Me.cmdRouteWählen.TabIndex = 14
        Me.cmdRouteWählen.Text = "Route wählen"
        Me.cmdRouteWählen.UseVisualStyleBackColor = true
        '
        'txtBisFahrt
        '
        Me.BalTT.SetBalloonText(Me.txtBisFahrt, Nothing)
        Me.txtBisFahrt.Location = New System.Drawing.Point(50, 35)
        Me.txtBisFahrt.Name = "txtBisFahrt"
        Me.txtBisFahrt.Size = New System.Drawing.Size(182, 23)
        Me.txtBisFahrt.TabIndex = 8
        '
        'txtVonFahrt
        '
        Me.BalTT.SetBalloonText(Me.txtVonFahrt, Nothing)
        Me.txtVonFahrt.Location = New System.Drawing.Point(50, 9)
        Me.txtVonFahrt.Name = "txtVonFahrt"
        Me.txtVonFahrt.Size = New System.Drawing.Size(182, 23)
        Me.txtVonFahrt.TabIndex = 7
        '
        'lblBis
        '
        Me.lblBis.AutoSize = true
        Me.lblBis.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblBis, Nothing)
        Me.lblBis.Location = New System.Drawing.Point(13, 38)
        Me.lblBis.Name = "lblBis"
        Me.lblBis.Size = New System.Drawing.Size(25, 15)
        Me.lblBis.TabIndex = 11
        Me.lblBis.Text = "Bis:"
        '
        'lblVon
        '
        Me.lblVon.AutoSize = true
        Me.lblVon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblVon, Nothing)
        Me.lblVon.Location = New System.Drawing.Point(13, 14)
        Me.lblVon.Name = "lblVon"
        Me.lblVon.Size = New System.Drawing.Size(31, 15)
        Me.lblVon.TabIndex = 10
        Me.lblVon.Text = "Von:"
        '
        'pnlKilometer
        '
        Me.pnlKilometer.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BalTT.SetBalloonText(Me.pnlKilometer, Nothing)
        Me.pnlKilometer.BorderColor = System.Drawing.Color.Gainsboro
        Me.pnlKilometer.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.Gradient
        Me.pnlKilometer.CaptionBeginColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlKilometer.CaptionEndColor = System.Drawing.SystemColors.Window
        Me.pnlKilometer.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKilometer.CaptionHeight = 22
        Me.pnlKilometer.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlKilometer.CaptionText = "Kilometer"
        Me.pnlKilometer.CaptionVisible = true
        Me.pnlKilometer.Controls.Add(Me.cmdInputLastKM)
        Me.pnlKilometer.Controls.Add(Me.Label4)
        Me.pnlKilometer.Controls.Add(Me.cmdAddKm)
        Me.pnlKilometer.Controls.Add(Me.txtGefKM)
        Me.pnlKilometer.Controls.Add(Me.lblGefKm)
        Me.pnlKilometer.Controls.Add(Me.txtBeiAnkunft)
        Me.pnlKilometer.Controls.Add(Me.txtBeiAbfahrt)
        Me.pnlKilometer.Controls.Add(Me.lblAnkunftKm)
        Me.pnlKilometer.Controls.Add(Me.lblBeiAbfahrt)
        Me.pnlKilometer.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.pnlKilometer.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKilometer.GradientEnd = System.Drawing.SystemColors.Menu
        Me.pnlKilometer.GradientStart = System.Drawing.SystemColors.Window
        Me.pnlKilometer.Location = New System.Drawing.Point(21, 237)
        Me.pnlKilometer.Name = "pnlKilometer"
        Me.pnlKilometer.PanelIcon = Nothing
        Me.pnlKilometer.PanelIconVisible = false
        Me.pnlKilometer.Size = New System.Drawing.Size(244, 141)
        Me.pnlKilometer.TabIndex = 12
        Me.pnlKilometer.TextAntialias = true
        '
        'cmdInputLastKM
        '
        Me.cmdInputLastKM.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdInputLastKM, "Fügt den letzten Kilometerstand ein")
        Me.cmdInputLastKM.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdInputLastKM.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdInputLastKM.Image = CType(resources.GetObject("cmdInputLastKM.Image"),System.Drawing.Image)
        Me.cmdInputLastKM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdInputLastKM.Location = New System.Drawing.Point(179, 6)
        Me.cmdInputLastKM.Name = "cmdInputLastKM"
        Me.cmdInputLastKM.Size = New System.Drawing.Size(28, 23)
        Me.cmdInputLastKM.TabIndex = 10
        Me.cmdInputLastKM.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.Label4, Nothing)
        Me.Label4.Location = New System.Drawing.Point(179, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 15)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "KM"
        '
        'cmdAddKm
        '
        Me.cmdAddKm.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdAddKm, "Addiert die gefahrenen Kilometer")
        Me.cmdAddKm.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddKm.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdAddKm.Image = CType(resources.GetObject("cmdAddKm.Image"),System.Drawing.Image)
        Me.cmdAddKm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddKm.Location = New System.Drawing.Point(179, 29)
        Me.cmdAddKm.Name = "cmdAddKm"
        Me.cmdAddKm.Size = New System.Drawing.Size(28, 23)
        Me.cmdAddKm.TabIndex = 12
        Me.cmdAddKm.UseVisualStyleBackColor = true
        '
        'txtGefKM
        '
        Me.BalTT.SetBalloonText(Me.txtGefKM, Nothing)
        Me.txtGefKM.Location = New System.Drawing.Point(85, 29)
        Me.txtGefKM.Name = "txtGefKM"
        Me.txtGefKM.Size = New System.Drawing.Size(88, 23)
        Me.txtGefKM.TabIndex = 11
        '
        'lblGefKm
        '
        Me.lblGefKm.AutoSize = true
        Me.lblGefKm.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblGefKm, Nothing)
        Me.lblGefKm.Location = New System.Drawing.Point(11, 37)
        Me.lblGefKm.Name = "lblGefKm"
        Me.lblGefKm.Size = New System.Drawing.Size(52, 15)
        Me.lblGefKm.TabIndex = 13
        Me.lblGefKm.Text = "Gef. KM:"
        '
        'txtBeiAnkunft
        '
        Me.BalTT.SetBalloonText(Me.txtBeiAnkunft, Nothing)
        Me.txtBeiAnkunft.Location = New System.Drawing.Point(85, 53)
        Me.txtBeiAnkunft.Name = "txtBeiAnkunft"
        Me.txtBeiAnkunft.Size = New System.Drawing.Size(88, 23)
        Me.txtBeiAnkunft.TabIndex = 13
        '
        'txtBeiAbfahrt
        '
        Me.BalTT.SetBalloonText(Me.txtBeiAbfahrt, Nothing)
        Me.txtBeiAbfahrt.Location = New System.Drawing.Point(86, 6)
        Me.txtBeiAbfahrt.Name = "txtBeiAbfahrt"
        Me.txtBeiAbfahrt.Size = New System.Drawing.Size(87, 23)
        Me.txtBeiAbfahrt.TabIndex = 9
        '
        'lblAnkunftKm
        '
        Me.lblAnkunftKm.AutoSize = true
        Me.lblAnkunftKm.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblAnkunftKm, Nothing)
        Me.lblAnkunftKm.Location = New System.Drawing.Point(11, 61)
        Me.lblAnkunftKm.Name = "lblAnkunftKm"
        Me.lblAnkunftKm.Size = New System.Drawing.Size(72, 15)
        Me.lblAnkunftKm.TabIndex = 10
        Me.lblAnkunftKm.Text = "Bei Ankunft:"
        '
        'lblBeiAbfahrt
        '
        Me.lblBeiAbfahrt.AutoSize = true
        Me.lblBeiAbfahrt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BalTT.SetBalloonText(Me.lblBeiAbfahrt, Nothing)
        Me.lblBeiAbfahrt.Location = New System.Drawing.Point(11, 14)
        Me.lblBeiAbfahrt.Name = "lblBeiAbfahrt"
        Me.lblBeiAbfahrt.Size = New System.Drawing.Size(69, 15)
        Me.lblBeiAbfahrt.TabIndex = 9
        Me.lblBeiAbfahrt.Text = "Bei Abfahrt:"
        '
        'txtBemerkungen
        '
        Me.txtBemerkungen.AcceptsTab = true
        Me.BalTT.SetBalloonText(Me.txtBemerkungen, Nothing)
        Me.txtBemerkungen.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtBemerkungen.Location = New System.Drawing.Point(21, 409)
        Me.txtBemerkungen.Multiline = true
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBemerkungen.Size = New System.Drawing.Size(515, 98)
        Me.txtBemerkungen.TabIndex = 15
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = true
        Me.lblBemerkungen.BackColor = System.Drawing.SystemColors.Control
        Me.BalTT.SetBalloonText(Me.lblBemerkungen, Nothing)
        Me.lblBemerkungen.Location = New System.Drawing.Point(18, 391)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.Size = New System.Drawing.Size(88, 15)
        Me.lblBemerkungen.TabIndex = 14
        Me.lblBemerkungen.Text = "Bemerkungen:"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdSpeichern, Nothing)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdSpeichern.Image = CType(resources.GetObject("cmdSpeichern.Image"),System.Drawing.Image)
        Me.cmdSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSpeichern.Location = New System.Drawing.Point(21, 513)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(161, 35)
        Me.cmdSpeichern.TabIndex = 16
        Me.cmdSpeichern.Text = "S&peichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = true
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdSchliessen, Nothing)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"),System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(375, 513)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
        Me.cmdSchliessen.TabIndex = 17
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = true
        '
        'cmdAnlassVerwalten
        '
        Me.cmdAnlassVerwalten.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdAnlassVerwalten, "Anlässe verwalten")
        Me.cmdAnlassVerwalten.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAnlassVerwalten.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdAnlassVerwalten.Image = CType(resources.GetObject("cmdAnlassVerwalten.Image"),System.Drawing.Image)
        Me.cmdAnlassVerwalten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnlassVerwalten.Location = New System.Drawing.Point(317, 63)
        Me.cmdAnlassVerwalten.Name = "cmdAnlassVerwalten"
        Me.cmdAnlassVerwalten.Size = New System.Drawing.Size(31, 29)
        Me.cmdAnlassVerwalten.TabIndex = 4
        Me.cmdAnlassVerwalten.UseVisualStyleBackColor = true
        '
        'cmdHelp
        '
        Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BalTT.SetBalloonText(Me.cmdHelp, Nothing)
        Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"),System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(503, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdHelp.TabIndex = 89
        Me.cmdHelp.UseVisualStyleBackColor = true
        '
        'frmFahrten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 558)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdAnlassVerwalten)
        Me.Controls.Add(Me.lblBemerkungen)
        Me.Controls.Add(Me.txtBemerkungen)
        Me.Controls.Add(Me.pnlKilometer)
        Me.Controls.Add(Me.pnlFahrdistanz)
        Me.Controls.Add(Me.pnlFahrdauer)
        Me.Controls.Add(Me.cmbAnlass)
        Me.Controls.Add(Me.lblAnlass)
        Me.Controls.Add(Me.cmbFahrtart)
        Me.Controls.Add(Me.lblArt)
        Me.Controls.Add(Me.cmbFahrer)
        Me.Controls.Add(Me.lblFahrer)
        Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmFahrten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fahrt erfassen"
        Me.pnlFahrdauer.ResumeLayout(false)
        Me.pnlFahrdauer.PerformLayout
        Me.pnlFahrdistanz.ResumeLayout(false)
        Me.pnlFahrdistanz.PerformLayout
        Me.pnlKilometer.ResumeLayout(false)
        Me.pnlKilometer.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents BalTT As CustomTooltip.BalloonToolTip
    Friend WithEvents lblFahrer As System.Windows.Forms.Label
    Friend WithEvents cmbFahrer As System.Windows.Forms.ComboBox
    Friend WithEvents lblArt As System.Windows.Forms.Label
    Friend WithEvents cmbFahrtart As System.Windows.Forms.ComboBox
    Friend WithEvents lblAnlass As System.Windows.Forms.Label
    Friend WithEvents cmbAnlass As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFahrdauer As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents dtpAnkunft As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnkunft As System.Windows.Forms.Label
    Friend WithEvents lblAbfahrt As System.Windows.Forms.Label
    Friend WithEvents dtpAbfahrt As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlFahrdistanz As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents txtBisFahrt As System.Windows.Forms.TextBox
    Friend WithEvents txtVonFahrt As System.Windows.Forms.TextBox
    Friend WithEvents lblBis As System.Windows.Forms.Label
    Friend WithEvents lblVon As System.Windows.Forms.Label
    Friend WithEvents cmdRouteWählen As MyXPButton.MyXPButton
    Friend WithEvents pnlKilometer As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents txtBeiAnkunft As System.Windows.Forms.TextBox
    Friend WithEvents txtBeiAbfahrt As System.Windows.Forms.TextBox
    Friend WithEvents lblAnkunftKm As System.Windows.Forms.Label
    Friend WithEvents lblBeiAbfahrt As System.Windows.Forms.Label
    Friend WithEvents cmdAddKm As MyXPButton.MyXPButton
    Friend WithEvents txtGefKM As System.Windows.Forms.TextBox
    Friend WithEvents lblGefKm As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents cmdAnlassVerwalten As MyXPButton.MyXPButton
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdInputLastKM As MyXPButton.MyXPButton
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
End Class
