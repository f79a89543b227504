<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchlüssel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchlüssel))
        Me.pnlSchlüsseldaten = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.txtAnzahl = New System.Windows.Forms.NumericUpDown()
        Me.dtpRückgabeAm = New System.Windows.Forms.DateTimePicker()
        Me.dtpAbgabeAm = New System.Windows.Forms.DateTimePicker()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.cmbFahrer = New System.Windows.Forms.ComboBox()
        Me.lblSchlüsselRückgabeAm = New System.Windows.Forms.Label()
        Me.lblSchlüsselAusgabeAm = New System.Windows.Forms.Label()
        Me.lblSchlüsselNr = New System.Windows.Forms.Label()
        Me.lblSchlüsselAnzahl = New System.Windows.Forms.Label()
        Me.lblFahrer = New System.Windows.Forms.Label()
        Me.pnlSchlüsselVerlust = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.dtpNeuerSchlüsselAm = New System.Windows.Forms.DateTimePicker()
        Me.dtpVerlorenAm = New System.Windows.Forms.DateTimePicker()
        Me.chkNeuerSchlüssel = New System.Windows.Forms.CheckBox()
        Me.chkbVerloren = New System.Windows.Forms.CheckBox()
        Me.lblNeuSchlüsselErhAm = New System.Windows.Forms.Label()
        Me.lblSchlVerloren = New System.Windows.Forms.Label()
        Me.lblNeuerSchlüssel = New System.Windows.Forms.Label()
        Me.lblSchlüsselVerlorenAm = New System.Windows.Forms.Label()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.pnlBemerkungen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.cmdHelp = New MyXPButton.MyXPButton()
        Me.pnlSchlüsseldaten.SuspendLayout()
        CType(Me.txtAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSchlüsselVerlust.SuspendLayout()
        Me.pnlBemerkungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSchlüsseldaten
        '
        Me.pnlSchlüsseldaten.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSchlüsseldaten.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlSchlüsseldaten.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlSchlüsseldaten.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlSchlüsseldaten.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchlüsseldaten.CaptionHeight = 22
        Me.pnlSchlüsseldaten.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlSchlüsseldaten.CaptionText = "Schlüssel-Basisdaten"
        Me.pnlSchlüsseldaten.CaptionVisible = True
        Me.pnlSchlüsseldaten.Controls.Add(Me.cmdHelp)
        Me.pnlSchlüsseldaten.Controls.Add(Me.txtAnzahl)
        Me.pnlSchlüsseldaten.Controls.Add(Me.dtpRückgabeAm)
        Me.pnlSchlüsseldaten.Controls.Add(Me.dtpAbgabeAm)
        Me.pnlSchlüsseldaten.Controls.Add(Me.txtNr)
        Me.pnlSchlüsseldaten.Controls.Add(Me.cmbFahrer)
        Me.pnlSchlüsseldaten.Controls.Add(Me.lblSchlüsselRückgabeAm)
        Me.pnlSchlüsseldaten.Controls.Add(Me.lblSchlüsselAusgabeAm)
        Me.pnlSchlüsseldaten.Controls.Add(Me.lblSchlüsselNr)
        Me.pnlSchlüsseldaten.Controls.Add(Me.lblSchlüsselAnzahl)
        Me.pnlSchlüsseldaten.Controls.Add(Me.lblFahrer)
        Me.pnlSchlüsseldaten.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSchlüsseldaten.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchlüsseldaten.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlSchlüsseldaten.GradientStart = System.Drawing.Color.White
        Me.pnlSchlüsseldaten.Location = New System.Drawing.Point(14, 14)
        Me.pnlSchlüsseldaten.Name = "pnlSchlüsseldaten"
        Me.pnlSchlüsseldaten.PanelIcon = Nothing
        Me.pnlSchlüsseldaten.PanelIconVisible = False
        Me.pnlSchlüsseldaten.Size = New System.Drawing.Size(385, 159)
        Me.pnlSchlüsseldaten.TabIndex = 0
        Me.pnlSchlüsseldaten.TextAntialias = True
        '
        'txtAnzahl
        '
        Me.txtAnzahl.Location = New System.Drawing.Point(67, 40)
        Me.txtAnzahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtAnzahl.Name = "txtAnzahl"
        Me.txtAnzahl.Size = New System.Drawing.Size(32, 21)
        Me.txtAnzahl.TabIndex = 13
        Me.txtAnzahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dtpRückgabeAm
        '
        Me.dtpRückgabeAm.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpRückgabeAm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRückgabeAm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtpRückgabeAm.Location = New System.Drawing.Point(138, 94)
        Me.dtpRückgabeAm.Name = "dtpRückgabeAm"
        Me.dtpRückgabeAm.Size = New System.Drawing.Size(133, 21)
        Me.dtpRückgabeAm.TabIndex = 12
        Me.dtpRückgabeAm.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'dtpAbgabeAm
        '
        Me.dtpAbgabeAm.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpAbgabeAm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAbgabeAm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtpAbgabeAm.Location = New System.Drawing.Point(138, 72)
        Me.dtpAbgabeAm.Name = "dtpAbgabeAm"
        Me.dtpAbgabeAm.Size = New System.Drawing.Size(133, 21)
        Me.dtpAbgabeAm.TabIndex = 11
        Me.dtpAbgabeAm.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'txtNr
        '
        Me.txtNr.Location = New System.Drawing.Point(138, 38)
        Me.txtNr.Name = "txtNr"
        Me.txtNr.Size = New System.Drawing.Size(156, 21)
        Me.txtNr.TabIndex = 7
        '
        'cmbFahrer
        '
        Me.cmbFahrer.FormattingEnabled = True
        Me.cmbFahrer.Location = New System.Drawing.Point(68, 13)
        Me.cmbFahrer.Name = "cmbFahrer"
        Me.cmbFahrer.Size = New System.Drawing.Size(226, 23)
        Me.cmbFahrer.TabIndex = 5
        '
        'lblSchlüsselRückgabeAm
        '
        Me.lblSchlüsselRückgabeAm.AutoSize = True
        Me.lblSchlüsselRückgabeAm.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlüsselRückgabeAm.Location = New System.Drawing.Point(16, 99)
        Me.lblSchlüsselRückgabeAm.Name = "lblSchlüsselRückgabeAm"
        Me.lblSchlüsselRückgabeAm.Size = New System.Drawing.Size(87, 15)
        Me.lblSchlüsselRückgabeAm.TabIndex = 4
        Me.lblSchlüsselRückgabeAm.Text = "Rückgabe am:"
        '
        'lblSchlüsselAusgabeAm
        '
        Me.lblSchlüsselAusgabeAm.AutoSize = True
        Me.lblSchlüsselAusgabeAm.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlüsselAusgabeAm.Location = New System.Drawing.Point(16, 77)
        Me.lblSchlüsselAusgabeAm.Name = "lblSchlüsselAusgabeAm"
        Me.lblSchlüsselAusgabeAm.Size = New System.Drawing.Size(73, 15)
        Me.lblSchlüsselAusgabeAm.TabIndex = 3
        Me.lblSchlüsselAusgabeAm.Text = "Abgabe am:"
        '
        'lblSchlüsselNr
        '
        Me.lblSchlüsselNr.AutoSize = True
        Me.lblSchlüsselNr.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlüsselNr.Location = New System.Drawing.Point(107, 44)
        Me.lblSchlüsselNr.Name = "lblSchlüsselNr"
        Me.lblSchlüsselNr.Size = New System.Drawing.Size(25, 15)
        Me.lblSchlüsselNr.TabIndex = 2
        Me.lblSchlüsselNr.Text = "Nr.:"
        '
        'lblSchlüsselAnzahl
        '
        Me.lblSchlüsselAnzahl.AutoSize = True
        Me.lblSchlüsselAnzahl.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlüsselAnzahl.Location = New System.Drawing.Point(16, 44)
        Me.lblSchlüsselAnzahl.Name = "lblSchlüsselAnzahl"
        Me.lblSchlüsselAnzahl.Size = New System.Drawing.Size(46, 15)
        Me.lblSchlüsselAnzahl.TabIndex = 1
        Me.lblSchlüsselAnzahl.Text = "Anzahl:"
        '
        'lblFahrer
        '
        Me.lblFahrer.AutoSize = True
        Me.lblFahrer.BackColor = System.Drawing.Color.Transparent
        Me.lblFahrer.Location = New System.Drawing.Point(16, 21)
        Me.lblFahrer.Name = "lblFahrer"
        Me.lblFahrer.Size = New System.Drawing.Size(46, 15)
        Me.lblFahrer.TabIndex = 0
        Me.lblFahrer.Text = "Fahrer:"
        '
        'pnlSchlüsselVerlust
        '
        Me.pnlSchlüsselVerlust.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSchlüsselVerlust.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlSchlüsselVerlust.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlSchlüsselVerlust.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlSchlüsselVerlust.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchlüsselVerlust.CaptionHeight = 22
        Me.pnlSchlüsselVerlust.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlSchlüsselVerlust.CaptionText = "Schlüssel Verlust / Neubeschaffung"
        Me.pnlSchlüsselVerlust.CaptionVisible = True
        Me.pnlSchlüsselVerlust.Controls.Add(Me.dtpNeuerSchlüsselAm)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.dtpVerlorenAm)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.chkNeuerSchlüssel)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.chkbVerloren)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.lblNeuSchlüsselErhAm)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.lblSchlVerloren)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.lblNeuerSchlüssel)
        Me.pnlSchlüsselVerlust.Controls.Add(Me.lblSchlüsselVerlorenAm)
        Me.pnlSchlüsselVerlust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSchlüsselVerlust.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchlüsselVerlust.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlSchlüsselVerlust.GradientStart = System.Drawing.Color.White
        Me.pnlSchlüsselVerlust.Location = New System.Drawing.Point(14, 187)
        Me.pnlSchlüsselVerlust.Name = "pnlSchlüsselVerlust"
        Me.pnlSchlüsselVerlust.PanelIcon = Nothing
        Me.pnlSchlüsselVerlust.PanelIconVisible = False
        Me.pnlSchlüsselVerlust.Size = New System.Drawing.Size(385, 104)
        Me.pnlSchlüsselVerlust.TabIndex = 1
        Me.pnlSchlüsselVerlust.TextAntialias = True
        '
        'dtpNeuerSchlüsselAm
        '
        Me.dtpNeuerSchlüsselAm.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpNeuerSchlüsselAm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNeuerSchlüsselAm.Location = New System.Drawing.Point(241, 39)
        Me.dtpNeuerSchlüsselAm.Name = "dtpNeuerSchlüsselAm"
        Me.dtpNeuerSchlüsselAm.Size = New System.Drawing.Size(133, 21)
        Me.dtpNeuerSchlüsselAm.TabIndex = 11
        Me.dtpNeuerSchlüsselAm.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'dtpVerlorenAm
        '
        Me.dtpVerlorenAm.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpVerlorenAm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVerlorenAm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtpVerlorenAm.Location = New System.Drawing.Point(241, 12)
        Me.dtpVerlorenAm.Name = "dtpVerlorenAm"
        Me.dtpVerlorenAm.Size = New System.Drawing.Size(133, 21)
        Me.dtpVerlorenAm.TabIndex = 10
        Me.dtpVerlorenAm.Value = New Date(2022, 7, 27, 15, 0, 0, 0)
        '
        'chkNeuerSchlüssel
        '
        Me.chkNeuerSchlüssel.AutoSize = True
        Me.chkNeuerSchlüssel.Location = New System.Drawing.Point(124, 43)
        Me.chkNeuerSchlüssel.Name = "chkNeuerSchlüssel"
        Me.chkNeuerSchlüssel.Size = New System.Drawing.Size(15, 14)
        Me.chkNeuerSchlüssel.TabIndex = 9
        Me.chkNeuerSchlüssel.UseVisualStyleBackColor = True
        '
        'chkbVerloren
        '
        Me.chkbVerloren.AutoSize = True
        Me.chkbVerloren.Location = New System.Drawing.Point(124, 15)
        Me.chkbVerloren.Name = "chkbVerloren"
        Me.chkbVerloren.Size = New System.Drawing.Size(15, 14)
        Me.chkbVerloren.TabIndex = 8
        Me.chkbVerloren.UseVisualStyleBackColor = True
        '
        'lblNeuSchlüsselErhAm
        '
        Me.lblNeuSchlüsselErhAm.AutoSize = True
        Me.lblNeuSchlüsselErhAm.BackColor = System.Drawing.Color.Transparent
        Me.lblNeuSchlüsselErhAm.Location = New System.Drawing.Point(164, 42)
        Me.lblNeuSchlüsselErhAm.Name = "lblNeuSchlüsselErhAm"
        Me.lblNeuSchlüsselErhAm.Size = New System.Drawing.Size(77, 15)
        Me.lblNeuSchlüsselErhAm.TabIndex = 7
        Me.lblNeuSchlüsselErhAm.Text = "Erhalten am:"
        '
        'lblSchlVerloren
        '
        Me.lblSchlVerloren.AutoSize = True
        Me.lblSchlVerloren.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlVerloren.Location = New System.Drawing.Point(16, 15)
        Me.lblSchlVerloren.Name = "lblSchlVerloren"
        Me.lblSchlVerloren.Size = New System.Drawing.Size(55, 15)
        Me.lblSchlVerloren.TabIndex = 6
        Me.lblSchlVerloren.Text = "Verloren:"
        '
        'lblNeuerSchlüssel
        '
        Me.lblNeuerSchlüssel.AutoSize = True
        Me.lblNeuerSchlüssel.BackColor = System.Drawing.Color.Transparent
        Me.lblNeuerSchlüssel.Location = New System.Drawing.Point(16, 42)
        Me.lblNeuerSchlüssel.Name = "lblNeuerSchlüssel"
        Me.lblNeuerSchlüssel.Size = New System.Drawing.Size(102, 15)
        Me.lblNeuerSchlüssel.TabIndex = 5
        Me.lblNeuerSchlüssel.Text = "Neuer Schlüssel:"
        '
        'lblSchlüsselVerlorenAm
        '
        Me.lblSchlüsselVerlorenAm.AutoSize = True
        Me.lblSchlüsselVerlorenAm.BackColor = System.Drawing.Color.Transparent
        Me.lblSchlüsselVerlorenAm.Location = New System.Drawing.Point(164, 15)
        Me.lblSchlüsselVerlorenAm.Name = "lblSchlüsselVerlorenAm"
        Me.lblSchlüsselVerlorenAm.Size = New System.Drawing.Size(76, 15)
        Me.lblSchlüsselVerlorenAm.TabIndex = 4
        Me.lblSchlüsselVerlorenAm.Text = "Verloren am:"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Image = CType(resources.GetObject("cmdSpeichern.Image"), System.Drawing.Image)
        Me.cmdSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 486)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 67
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 485)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 68
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'pnlBemerkungen
        '
        Me.pnlBemerkungen.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlBemerkungen.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlBemerkungen.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlBemerkungen.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlBemerkungen.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlBemerkungen.CaptionHeight = 22
        Me.pnlBemerkungen.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlBemerkungen.CaptionText = ""
        Me.pnlBemerkungen.CaptionVisible = False
        Me.pnlBemerkungen.Controls.Add(Me.txtBemerkungen)
        Me.pnlBemerkungen.Controls.Add(Me.lblBemerkungen)
        Me.pnlBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlBemerkungen.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlBemerkungen.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlBemerkungen.GradientStart = System.Drawing.Color.White
        Me.pnlBemerkungen.Location = New System.Drawing.Point(14, 308)
        Me.pnlBemerkungen.Name = "pnlBemerkungen"
        Me.pnlBemerkungen.PanelIcon = Nothing
        Me.pnlBemerkungen.PanelIconVisible = False
        Me.pnlBemerkungen.Size = New System.Drawing.Size(385, 157)
        Me.pnlBemerkungen.TabIndex = 8
        Me.pnlBemerkungen.TextAntialias = True
        '
        'txtBemerkungen
        '
        Me.txtBemerkungen.AcceptsTab = True
        Me.txtBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemerkungen.Location = New System.Drawing.Point(14, 31)
        Me.txtBemerkungen.Multiline = True
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBemerkungen.Size = New System.Drawing.Size(354, 107)
        Me.txtBemerkungen.TabIndex = 71
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.lblBemerkungen.BackColor = System.Drawing.Color.Transparent
        Me.lblBemerkungen.Location = New System.Drawing.Point(11, 13)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.Size = New System.Drawing.Size(88, 15)
        Me.lblBemerkungen.TabIndex = 70
        Me.lblBemerkungen.Text = "Bemerkungen:"
        '
        'cmdHelp
        '
        Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(341, 13)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdHelp.TabIndex = 92
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'frmSchlüssel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 540)
        Me.Controls.Add(Me.pnlBemerkungen)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlSchlüsselVerlust)
        Me.Controls.Add(Me.pnlSchlüsseldaten)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchlüssel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schlüsselverwaltung"
        Me.pnlSchlüsseldaten.ResumeLayout(False)
        Me.pnlSchlüsseldaten.PerformLayout()
        CType(Me.txtAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSchlüsselVerlust.ResumeLayout(False)
        Me.pnlSchlüsselVerlust.PerformLayout()
        Me.pnlBemerkungen.ResumeLayout(False)
        Me.pnlBemerkungen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSchlüsseldaten As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents pnlSchlüsselVerlust As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents lblSchlüsselRückgabeAm As System.Windows.Forms.Label
    Friend WithEvents lblSchlüsselAusgabeAm As System.Windows.Forms.Label
    Friend WithEvents lblSchlüsselNr As System.Windows.Forms.Label
    Friend WithEvents lblSchlüsselAnzahl As System.Windows.Forms.Label
    Friend WithEvents lblFahrer As System.Windows.Forms.Label
    Friend WithEvents lblSchlüsselVerlorenAm As System.Windows.Forms.Label
    Friend WithEvents lblNeuSchlüsselErhAm As System.Windows.Forms.Label
    Friend WithEvents lblSchlVerloren As System.Windows.Forms.Label
    Friend WithEvents lblNeuerSchlüssel As System.Windows.Forms.Label
    Friend WithEvents pnlBemerkungen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents chkNeuerSchlüssel As System.Windows.Forms.CheckBox
    Friend WithEvents chkbVerloren As System.Windows.Forms.CheckBox
    Friend WithEvents dtpNeuerSchlüsselAm As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpVerlorenAm As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbFahrer As System.Windows.Forms.ComboBox
    Friend WithEvents dtpRückgabeAm As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAbgabeAm As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents txtAnzahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
End Class
