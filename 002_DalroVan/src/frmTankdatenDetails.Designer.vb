<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTankdatenDetails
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
        Me.pnlTankdaten = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblNr = New System.Windows.Forms.Label()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.lblDatumZeit = New System.Windows.Forms.Label()
        Me.dtpDatumZeit = New System.Windows.Forms.DateTimePicker()
        Me.lblKmStand = New System.Windows.Forms.Label()
        Me.txtKmStand = New System.Windows.Forms.TextBox()
        Me.lblLiter = New System.Windows.Forms.Label()
        Me.txtLiter = New System.Windows.Forms.TextBox()
        Me.lblLiterpreis = New System.Windows.Forms.Label()
        Me.txtLiterpreis = New System.Windows.Forms.TextBox()
        Me.lblRabatt = New System.Windows.Forms.Label()
        Me.txtRabatt = New System.Windows.Forms.TextBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.lblMwStBeleg = New System.Windows.Forms.Label()
        Me.chkMwStBeleg = New System.Windows.Forms.CheckBox()
        Me.pnlTankstelle = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblTankstelle = New System.Windows.Forms.Label()
        Me.txtTankstelle = New System.Windows.Forms.TextBox()
        Me.lblTankOrt = New System.Windows.Forms.Label()
        Me.txtTankOrt = New System.Windows.Forms.TextBox()
        Me.lblTreibstoffart = New System.Windows.Forms.Label()
        Me.cmbTreibstoffart = New System.Windows.Forms.ComboBox()
        Me.lblKartennummer = New System.Windows.Forms.Label()
        Me.txtKartennummer = New System.Windows.Forms.TextBox()
        Me.lblErfassDatum = New System.Windows.Forms.Label()
        Me.txtErfassDatum = New System.Windows.Forms.TextBox()
        Me.lblErfassZeit = New System.Windows.Forms.Label()
        Me.txtErfassZeit = New System.Windows.Forms.TextBox()
        Me.pnlBemerkungen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.pnlTankdaten.SuspendLayout()
        Me.pnlTankstelle.SuspendLayout()
        Me.pnlBemerkungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTankdaten
        '
        Me.pnlTankdaten.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlTankdaten.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlTankdaten.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlTankdaten.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlTankdaten.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTankdaten.CaptionHeight = 22
        Me.pnlTankdaten.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlTankdaten.CaptionText = "Tankdaten"
        Me.pnlTankdaten.CaptionVisible = True
        Me.pnlTankdaten.Controls.Add(Me.chkMwStBeleg)
        Me.pnlTankdaten.Controls.Add(Me.lblMwStBeleg)
        Me.pnlTankdaten.Controls.Add(Me.txtTotal)
        Me.pnlTankdaten.Controls.Add(Me.lblTotal)
        Me.pnlTankdaten.Controls.Add(Me.txtRabatt)
        Me.pnlTankdaten.Controls.Add(Me.lblRabatt)
        Me.pnlTankdaten.Controls.Add(Me.txtLiterpreis)
        Me.pnlTankdaten.Controls.Add(Me.lblLiterpreis)
        Me.pnlTankdaten.Controls.Add(Me.txtLiter)
        Me.pnlTankdaten.Controls.Add(Me.lblLiter)
        Me.pnlTankdaten.Controls.Add(Me.txtKmStand)
        Me.pnlTankdaten.Controls.Add(Me.lblKmStand)
        Me.pnlTankdaten.Controls.Add(Me.dtpDatumZeit)
        Me.pnlTankdaten.Controls.Add(Me.lblDatumZeit)
        Me.pnlTankdaten.Controls.Add(Me.txtNr)
        Me.pnlTankdaten.Controls.Add(Me.lblNr)
        Me.pnlTankdaten.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTankdaten.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTankdaten.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlTankdaten.GradientStart = System.Drawing.Color.White
        Me.pnlTankdaten.Location = New System.Drawing.Point(14, 14)
        Me.pnlTankdaten.Name = "pnlTankdaten"
        Me.pnlTankdaten.PanelIcon = Nothing
        Me.pnlTankdaten.PanelIconVisible = False
        Me.pnlTankdaten.Size = New System.Drawing.Size(385, 256)
        Me.pnlTankdaten.TabIndex = 0
        Me.pnlTankdaten.TextAntialias = True
        '
        'lblNr
        '
        Me.lblNr.AutoSize = True
        Me.lblNr.BackColor = System.Drawing.Color.Transparent
        Me.lblNr.Location = New System.Drawing.Point(16, 35)
        Me.lblNr.Name = "lblNr"
        Me.lblNr.TabIndex = 0
        Me.lblNr.Text = "Nr.:"
        '
        'txtNr
        '
        Me.txtNr.Location = New System.Drawing.Point(140, 32)
        Me.txtNr.Name = "txtNr"
        Me.txtNr.Size = New System.Drawing.Size(60, 21)
        Me.txtNr.TabIndex = 1
        '
        'lblDatumZeit
        '
        Me.lblDatumZeit.AutoSize = True
        Me.lblDatumZeit.BackColor = System.Drawing.Color.Transparent
        Me.lblDatumZeit.Location = New System.Drawing.Point(16, 62)
        Me.lblDatumZeit.Name = "lblDatumZeit"
        Me.lblDatumZeit.TabIndex = 2
        Me.lblDatumZeit.Text = "Datum / Zeit:"
        '
        'dtpDatumZeit
        '
        Me.dtpDatumZeit.CustomFormat = "dd.MM.yyyy HH:mm"
        Me.dtpDatumZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDatumZeit.Location = New System.Drawing.Point(140, 59)
        Me.dtpDatumZeit.Name = "dtpDatumZeit"
        Me.dtpDatumZeit.Size = New System.Drawing.Size(133, 21)
        Me.dtpDatumZeit.TabIndex = 3
        '
        'lblKmStand
        '
        Me.lblKmStand.AutoSize = True
        Me.lblKmStand.BackColor = System.Drawing.Color.Transparent
        Me.lblKmStand.Location = New System.Drawing.Point(16, 89)
        Me.lblKmStand.Name = "lblKmStand"
        Me.lblKmStand.TabIndex = 4
        Me.lblKmStand.Text = "KM-Stand:"
        '
        'txtKmStand
        '
        Me.txtKmStand.Location = New System.Drawing.Point(140, 86)
        Me.txtKmStand.Name = "txtKmStand"
        Me.txtKmStand.Size = New System.Drawing.Size(100, 21)
        Me.txtKmStand.TabIndex = 5
        '
        'lblLiter
        '
        Me.lblLiter.AutoSize = True
        Me.lblLiter.BackColor = System.Drawing.Color.Transparent
        Me.lblLiter.Location = New System.Drawing.Point(16, 116)
        Me.lblLiter.Name = "lblLiter"
        Me.lblLiter.TabIndex = 6
        Me.lblLiter.Text = "Liter:"
        '
        'txtLiter
        '
        Me.txtLiter.Location = New System.Drawing.Point(140, 113)
        Me.txtLiter.Name = "txtLiter"
        Me.txtLiter.Size = New System.Drawing.Size(100, 21)
        Me.txtLiter.TabIndex = 7
        '
        'lblLiterpreis
        '
        Me.lblLiterpreis.AutoSize = True
        Me.lblLiterpreis.BackColor = System.Drawing.Color.Transparent
        Me.lblLiterpreis.Location = New System.Drawing.Point(16, 143)
        Me.lblLiterpreis.Name = "lblLiterpreis"
        Me.lblLiterpreis.TabIndex = 8
        Me.lblLiterpreis.Text = "Literpreis:"
        '
        'txtLiterpreis
        '
        Me.txtLiterpreis.Location = New System.Drawing.Point(140, 140)
        Me.txtLiterpreis.Name = "txtLiterpreis"
        Me.txtLiterpreis.Size = New System.Drawing.Size(100, 21)
        Me.txtLiterpreis.TabIndex = 9
        '
        'lblRabatt
        '
        Me.lblRabatt.AutoSize = True
        Me.lblRabatt.BackColor = System.Drawing.Color.Transparent
        Me.lblRabatt.Location = New System.Drawing.Point(16, 170)
        Me.lblRabatt.Name = "lblRabatt"
        Me.lblRabatt.TabIndex = 10
        Me.lblRabatt.Text = "Rabatt:"
        '
        'txtRabatt
        '
        Me.txtRabatt.Location = New System.Drawing.Point(140, 167)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.Size = New System.Drawing.Size(100, 21)
        Me.txtRabatt.TabIndex = 11
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Location = New System.Drawing.Point(16, 197)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 12
        Me.lblTotal.Text = "Total:"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(140, 194)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 21)
        Me.txtTotal.TabIndex = 13
        '
        'lblMwStBeleg
        '
        Me.lblMwStBeleg.AutoSize = True
        Me.lblMwStBeleg.BackColor = System.Drawing.Color.Transparent
        Me.lblMwStBeleg.Location = New System.Drawing.Point(16, 224)
        Me.lblMwStBeleg.Name = "lblMwStBeleg"
        Me.lblMwStBeleg.TabIndex = 14
        Me.lblMwStBeleg.Text = "MwSt-Beleg:"
        '
        'chkMwStBeleg
        '
        Me.chkMwStBeleg.AutoSize = True
        Me.chkMwStBeleg.Location = New System.Drawing.Point(140, 224)
        Me.chkMwStBeleg.Name = "chkMwStBeleg"
        Me.chkMwStBeleg.Size = New System.Drawing.Size(15, 14)
        Me.chkMwStBeleg.TabIndex = 15
        Me.chkMwStBeleg.UseVisualStyleBackColor = True
        '
        'pnlTankstelle
        '
        Me.pnlTankstelle.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlTankstelle.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlTankstelle.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlTankstelle.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlTankstelle.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTankstelle.CaptionHeight = 22
        Me.pnlTankstelle.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlTankstelle.CaptionText = "Tankstelle"
        Me.pnlTankstelle.CaptionVisible = True
        Me.pnlTankstelle.Controls.Add(Me.txtErfassZeit)
        Me.pnlTankstelle.Controls.Add(Me.lblErfassZeit)
        Me.pnlTankstelle.Controls.Add(Me.txtErfassDatum)
        Me.pnlTankstelle.Controls.Add(Me.lblErfassDatum)
        Me.pnlTankstelle.Controls.Add(Me.txtKartennummer)
        Me.pnlTankstelle.Controls.Add(Me.lblKartennummer)
        Me.pnlTankstelle.Controls.Add(Me.cmbTreibstoffart)
        Me.pnlTankstelle.Controls.Add(Me.lblTreibstoffart)
        Me.pnlTankstelle.Controls.Add(Me.txtTankOrt)
        Me.pnlTankstelle.Controls.Add(Me.lblTankOrt)
        Me.pnlTankstelle.Controls.Add(Me.txtTankstelle)
        Me.pnlTankstelle.Controls.Add(Me.lblTankstelle)
        Me.pnlTankstelle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTankstelle.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTankstelle.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlTankstelle.GradientStart = System.Drawing.Color.White
        Me.pnlTankstelle.Location = New System.Drawing.Point(14, 284)
        Me.pnlTankstelle.Name = "pnlTankstelle"
        Me.pnlTankstelle.PanelIcon = Nothing
        Me.pnlTankstelle.PanelIconVisible = False
        Me.pnlTankstelle.Size = New System.Drawing.Size(385, 202)
        Me.pnlTankstelle.TabIndex = 1
        Me.pnlTankstelle.TextAntialias = True
        '
        'lblTankstelle
        '
        Me.lblTankstelle.AutoSize = True
        Me.lblTankstelle.BackColor = System.Drawing.Color.Transparent
        Me.lblTankstelle.Location = New System.Drawing.Point(16, 35)
        Me.lblTankstelle.Name = "lblTankstelle"
        Me.lblTankstelle.TabIndex = 16
        Me.lblTankstelle.Text = "Tankstelle:"
        '
        'txtTankstelle
        '
        Me.txtTankstelle.Location = New System.Drawing.Point(140, 32)
        Me.txtTankstelle.Name = "txtTankstelle"
        Me.txtTankstelle.Size = New System.Drawing.Size(226, 21)
        Me.txtTankstelle.TabIndex = 17
        '
        'lblTankOrt
        '
        Me.lblTankOrt.AutoSize = True
        Me.lblTankOrt.BackColor = System.Drawing.Color.Transparent
        Me.lblTankOrt.Location = New System.Drawing.Point(16, 62)
        Me.lblTankOrt.Name = "lblTankOrt"
        Me.lblTankOrt.TabIndex = 18
        Me.lblTankOrt.Text = "Tank-Ort:"
        '
        'txtTankOrt
        '
        Me.txtTankOrt.Location = New System.Drawing.Point(140, 59)
        Me.txtTankOrt.Name = "txtTankOrt"
        Me.txtTankOrt.Size = New System.Drawing.Size(226, 21)
        Me.txtTankOrt.TabIndex = 19
        '
        'lblTreibstoffart
        '
        Me.lblTreibstoffart.AutoSize = True
        Me.lblTreibstoffart.BackColor = System.Drawing.Color.Transparent
        Me.lblTreibstoffart.Location = New System.Drawing.Point(16, 89)
        Me.lblTreibstoffart.Name = "lblTreibstoffart"
        Me.lblTreibstoffart.TabIndex = 20
        Me.lblTreibstoffart.Text = "Treibstoff-Art:"
        '
        'cmbTreibstoffart
        '
        Me.cmbTreibstoffart.FormattingEnabled = True
        Me.cmbTreibstoffart.Location = New System.Drawing.Point(140, 86)
        Me.cmbTreibstoffart.Name = "cmbTreibstoffart"
        Me.cmbTreibstoffart.Size = New System.Drawing.Size(226, 23)
        Me.cmbTreibstoffart.TabIndex = 21
        '
        'lblKartennummer
        '
        Me.lblKartennummer.AutoSize = True
        Me.lblKartennummer.BackColor = System.Drawing.Color.Transparent
        Me.lblKartennummer.Location = New System.Drawing.Point(16, 116)
        Me.lblKartennummer.Name = "lblKartennummer"
        Me.lblKartennummer.TabIndex = 22
        Me.lblKartennummer.Text = "Kartennummer:"
        '
        'txtKartennummer
        '
        Me.txtKartennummer.Location = New System.Drawing.Point(140, 113)
        Me.txtKartennummer.Name = "txtKartennummer"
        Me.txtKartennummer.Size = New System.Drawing.Size(226, 21)
        Me.txtKartennummer.TabIndex = 23
        '
        'lblErfassDatum
        '
        Me.lblErfassDatum.AutoSize = True
        Me.lblErfassDatum.BackColor = System.Drawing.Color.Transparent
        Me.lblErfassDatum.Location = New System.Drawing.Point(16, 143)
        Me.lblErfassDatum.Name = "lblErfassDatum"
        Me.lblErfassDatum.TabIndex = 24
        Me.lblErfassDatum.Text = "Erfass-Datum:"
        '
        'txtErfassDatum
        '
        Me.txtErfassDatum.Location = New System.Drawing.Point(140, 140)
        Me.txtErfassDatum.Name = "txtErfassDatum"
        Me.txtErfassDatum.ReadOnly = True
        Me.txtErfassDatum.Size = New System.Drawing.Size(100, 21)
        Me.txtErfassDatum.TabIndex = 25
        '
        'lblErfassZeit
        '
        Me.lblErfassZeit.AutoSize = True
        Me.lblErfassZeit.BackColor = System.Drawing.Color.Transparent
        Me.lblErfassZeit.Location = New System.Drawing.Point(16, 170)
        Me.lblErfassZeit.Name = "lblErfassZeit"
        Me.lblErfassZeit.TabIndex = 26
        Me.lblErfassZeit.Text = "Erfass-Zeit:"
        '
        'txtErfassZeit
        '
        Me.txtErfassZeit.Location = New System.Drawing.Point(140, 167)
        Me.txtErfassZeit.Name = "txtErfassZeit"
        Me.txtErfassZeit.ReadOnly = True
        Me.txtErfassZeit.Size = New System.Drawing.Size(100, 21)
        Me.txtErfassZeit.TabIndex = 27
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
        Me.pnlBemerkungen.Location = New System.Drawing.Point(14, 500)
        Me.pnlBemerkungen.Name = "pnlBemerkungen"
        Me.pnlBemerkungen.PanelIcon = Nothing
        Me.pnlBemerkungen.PanelIconVisible = False
        Me.pnlBemerkungen.Size = New System.Drawing.Size(385, 120)
        Me.pnlBemerkungen.TabIndex = 2
        Me.pnlBemerkungen.TextAntialias = True
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.lblBemerkungen.BackColor = System.Drawing.Color.Transparent
        Me.lblBemerkungen.Location = New System.Drawing.Point(11, 13)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.TabIndex = 28
        Me.lblBemerkungen.Text = "Bemerkungen:"
        '
        'txtBemerkungen
        '
        Me.txtBemerkungen.AcceptsTab = True
        Me.txtBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemerkungen.Location = New System.Drawing.Point(14, 31)
        Me.txtBemerkungen.Multiline = True
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBemerkungen.Size = New System.Drawing.Size(354, 75)
        Me.txtBemerkungen.TabIndex = 29
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 634)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 30
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 634)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 31
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmTankdatenDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 688)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlBemerkungen)
        Me.Controls.Add(Me.pnlTankstelle)
        Me.Controls.Add(Me.pnlTankdaten)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTankdatenDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tankdaten"
        Me.pnlTankdaten.ResumeLayout(False)
        Me.pnlTankdaten.PerformLayout()
        Me.pnlTankstelle.ResumeLayout(False)
        Me.pnlTankstelle.PerformLayout()
        Me.pnlBemerkungen.ResumeLayout(False)
        Me.pnlBemerkungen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTankdaten As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblNr As System.Windows.Forms.Label
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents lblDatumZeit As System.Windows.Forms.Label
    Friend WithEvents dtpDatumZeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblKmStand As System.Windows.Forms.Label
    Friend WithEvents txtKmStand As System.Windows.Forms.TextBox
    Friend WithEvents lblLiter As System.Windows.Forms.Label
    Friend WithEvents txtLiter As System.Windows.Forms.TextBox
    Friend WithEvents lblLiterpreis As System.Windows.Forms.Label
    Friend WithEvents txtLiterpreis As System.Windows.Forms.TextBox
    Friend WithEvents lblRabatt As System.Windows.Forms.Label
    Friend WithEvents txtRabatt As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblMwStBeleg As System.Windows.Forms.Label
    Friend WithEvents chkMwStBeleg As System.Windows.Forms.CheckBox
    Friend WithEvents pnlTankstelle As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblTankstelle As System.Windows.Forms.Label
    Friend WithEvents txtTankstelle As System.Windows.Forms.TextBox
    Friend WithEvents lblTankOrt As System.Windows.Forms.Label
    Friend WithEvents txtTankOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblTreibstoffart As System.Windows.Forms.Label
    Friend WithEvents cmbTreibstoffart As System.Windows.Forms.ComboBox
    Friend WithEvents lblKartennummer As System.Windows.Forms.Label
    Friend WithEvents txtKartennummer As System.Windows.Forms.TextBox
    Friend WithEvents lblErfassDatum As System.Windows.Forms.Label
    Friend WithEvents txtErfassDatum As System.Windows.Forms.TextBox
    Friend WithEvents lblErfassZeit As System.Windows.Forms.Label
    Friend WithEvents txtErfassZeit As System.Windows.Forms.TextBox
    Friend WithEvents pnlBemerkungen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
