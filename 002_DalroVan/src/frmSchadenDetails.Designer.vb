<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchadenDetails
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
        Me.pnlSchaden = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblNr = New System.Windows.Forms.Label()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblZeit = New System.Windows.Forms.Label()
        Me.dtpZeit = New System.Windows.Forms.DateTimePicker()
        Me.lblOrt = New System.Windows.Forms.Label()
        Me.txtOrt = New System.Windows.Forms.TextBox()
        Me.lblFahrer = New System.Windows.Forms.Label()
        Me.cmbFahrer = New System.Windows.Forms.ComboBox()
        Me.lblKmStand = New System.Windows.Forms.Label()
        Me.txtKmStand = New System.Windows.Forms.TextBox()
        Me.lblSchadenNr = New System.Windows.Forms.Label()
        Me.txtSchadenNr = New System.Windows.Forms.TextBox()
        Me.lblBetrag = New System.Windows.Forms.Label()
        Me.txtBetrag = New System.Windows.Forms.TextBox()
        Me.lblBehoben = New System.Windows.Forms.Label()
        Me.chkBehoben = New System.Windows.Forms.CheckBox()
        Me.lblBehobenAm = New System.Windows.Forms.Label()
        Me.dtpBehobenAm = New System.Windows.Forms.DateTimePicker()
        Me.pnlSkizze = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.picSkizze = New System.Windows.Forms.PictureBox()
        Me.pnlBemerkungen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.pnlSchaden.SuspendLayout()
        Me.pnlSkizze.SuspendLayout()
        Me.pnlBemerkungen.SuspendLayout()
        CType(Me.picSkizze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSchaden
        '
        Me.pnlSchaden.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSchaden.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlSchaden.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlSchaden.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlSchaden.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchaden.CaptionHeight = 22
        Me.pnlSchaden.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlSchaden.CaptionText = "Schaden"
        Me.pnlSchaden.CaptionVisible = True
        Me.pnlSchaden.Controls.Add(Me.dtpBehobenAm)
        Me.pnlSchaden.Controls.Add(Me.lblBehobenAm)
        Me.pnlSchaden.Controls.Add(Me.chkBehoben)
        Me.pnlSchaden.Controls.Add(Me.lblBehoben)
        Me.pnlSchaden.Controls.Add(Me.txtBetrag)
        Me.pnlSchaden.Controls.Add(Me.lblBetrag)
        Me.pnlSchaden.Controls.Add(Me.txtSchadenNr)
        Me.pnlSchaden.Controls.Add(Me.lblSchadenNr)
        Me.pnlSchaden.Controls.Add(Me.txtKmStand)
        Me.pnlSchaden.Controls.Add(Me.lblKmStand)
        Me.pnlSchaden.Controls.Add(Me.cmbFahrer)
        Me.pnlSchaden.Controls.Add(Me.lblFahrer)
        Me.pnlSchaden.Controls.Add(Me.txtOrt)
        Me.pnlSchaden.Controls.Add(Me.lblOrt)
        Me.pnlSchaden.Controls.Add(Me.dtpZeit)
        Me.pnlSchaden.Controls.Add(Me.lblZeit)
        Me.pnlSchaden.Controls.Add(Me.dtpDatum)
        Me.pnlSchaden.Controls.Add(Me.lblDatum)
        Me.pnlSchaden.Controls.Add(Me.txtNr)
        Me.pnlSchaden.Controls.Add(Me.lblNr)
        Me.pnlSchaden.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSchaden.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSchaden.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlSchaden.GradientStart = System.Drawing.Color.White
        Me.pnlSchaden.Location = New System.Drawing.Point(14, 14)
        Me.pnlSchaden.Name = "pnlSchaden"
        Me.pnlSchaden.PanelIcon = Nothing
        Me.pnlSchaden.PanelIconVisible = False
        Me.pnlSchaden.Size = New System.Drawing.Size(385, 310)
        Me.pnlSchaden.TabIndex = 0
        Me.pnlSchaden.TextAntialias = True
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
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.BackColor = System.Drawing.Color.Transparent
        Me.lblDatum.Location = New System.Drawing.Point(16, 62)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.TabIndex = 2
        Me.lblDatum.Text = "Datum:"
        '
        'dtpDatum
        '
        Me.dtpDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDatum.Location = New System.Drawing.Point(140, 59)
        Me.dtpDatum.Name = "dtpDatum"
        Me.dtpDatum.Size = New System.Drawing.Size(110, 21)
        Me.dtpDatum.TabIndex = 3
        '
        'lblZeit
        '
        Me.lblZeit.AutoSize = True
        Me.lblZeit.BackColor = System.Drawing.Color.Transparent
        Me.lblZeit.Location = New System.Drawing.Point(16, 89)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.TabIndex = 4
        Me.lblZeit.Text = "Zeit:"
        '
        'dtpZeit
        '
        Me.dtpZeit.CustomFormat = "HH:mm"
        Me.dtpZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpZeit.Location = New System.Drawing.Point(140, 86)
        Me.dtpZeit.Name = "dtpZeit"
        Me.dtpZeit.ShowUpDown = True
        Me.dtpZeit.Size = New System.Drawing.Size(80, 21)
        Me.dtpZeit.TabIndex = 5
        '
        'lblOrt
        '
        Me.lblOrt.AutoSize = True
        Me.lblOrt.BackColor = System.Drawing.Color.Transparent
        Me.lblOrt.Location = New System.Drawing.Point(16, 116)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.TabIndex = 6
        Me.lblOrt.Text = "Ort:"
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(140, 113)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(226, 21)
        Me.txtOrt.TabIndex = 7
        '
        'lblFahrer
        '
        Me.lblFahrer.AutoSize = True
        Me.lblFahrer.BackColor = System.Drawing.Color.Transparent
        Me.lblFahrer.Location = New System.Drawing.Point(16, 143)
        Me.lblFahrer.Name = "lblFahrer"
        Me.lblFahrer.TabIndex = 8
        Me.lblFahrer.Text = "Fahrer:"
        '
        'cmbFahrer
        '
        Me.cmbFahrer.FormattingEnabled = True
        Me.cmbFahrer.Location = New System.Drawing.Point(140, 140)
        Me.cmbFahrer.Name = "cmbFahrer"
        Me.cmbFahrer.Size = New System.Drawing.Size(226, 23)
        Me.cmbFahrer.TabIndex = 9
        '
        'lblKmStand
        '
        Me.lblKmStand.AutoSize = True
        Me.lblKmStand.BackColor = System.Drawing.Color.Transparent
        Me.lblKmStand.Location = New System.Drawing.Point(16, 170)
        Me.lblKmStand.Name = "lblKmStand"
        Me.lblKmStand.TabIndex = 10
        Me.lblKmStand.Text = "Km-Stand:"
        '
        'txtKmStand
        '
        Me.txtKmStand.Location = New System.Drawing.Point(140, 167)
        Me.txtKmStand.Name = "txtKmStand"
        Me.txtKmStand.Size = New System.Drawing.Size(100, 21)
        Me.txtKmStand.TabIndex = 11
        '
        'lblSchadenNr
        '
        Me.lblSchadenNr.AutoSize = True
        Me.lblSchadenNr.BackColor = System.Drawing.Color.Transparent
        Me.lblSchadenNr.Location = New System.Drawing.Point(16, 197)
        Me.lblSchadenNr.Name = "lblSchadenNr"
        Me.lblSchadenNr.TabIndex = 12
        Me.lblSchadenNr.Text = "Schaden-Nr.:"
        '
        'txtSchadenNr
        '
        Me.txtSchadenNr.Location = New System.Drawing.Point(140, 194)
        Me.txtSchadenNr.Name = "txtSchadenNr"
        Me.txtSchadenNr.Size = New System.Drawing.Size(160, 21)
        Me.txtSchadenNr.TabIndex = 13
        '
        'lblBetrag
        '
        Me.lblBetrag.AutoSize = True
        Me.lblBetrag.BackColor = System.Drawing.Color.Transparent
        Me.lblBetrag.Location = New System.Drawing.Point(16, 224)
        Me.lblBetrag.Name = "lblBetrag"
        Me.lblBetrag.TabIndex = 14
        Me.lblBetrag.Text = "Betrag:"
        '
        'txtBetrag
        '
        Me.txtBetrag.Location = New System.Drawing.Point(140, 221)
        Me.txtBetrag.Name = "txtBetrag"
        Me.txtBetrag.Size = New System.Drawing.Size(100, 21)
        Me.txtBetrag.TabIndex = 15
        '
        'lblBehoben
        '
        Me.lblBehoben.AutoSize = True
        Me.lblBehoben.BackColor = System.Drawing.Color.Transparent
        Me.lblBehoben.Location = New System.Drawing.Point(16, 251)
        Me.lblBehoben.Name = "lblBehoben"
        Me.lblBehoben.TabIndex = 16
        Me.lblBehoben.Text = "Behoben:"
        '
        'chkBehoben
        '
        Me.chkBehoben.AutoSize = True
        Me.chkBehoben.Location = New System.Drawing.Point(140, 251)
        Me.chkBehoben.Name = "chkBehoben"
        Me.chkBehoben.Size = New System.Drawing.Size(15, 14)
        Me.chkBehoben.TabIndex = 17
        Me.chkBehoben.UseVisualStyleBackColor = True
        '
        'lblBehobenAm
        '
        Me.lblBehobenAm.AutoSize = True
        Me.lblBehobenAm.BackColor = System.Drawing.Color.Transparent
        Me.lblBehobenAm.Location = New System.Drawing.Point(16, 278)
        Me.lblBehobenAm.Name = "lblBehobenAm"
        Me.lblBehobenAm.TabIndex = 18
        Me.lblBehobenAm.Text = "Behoben am:"
        '
        'dtpBehobenAm
        '
        Me.dtpBehobenAm.CustomFormat = "dd.MM.yyyy"
        Me.dtpBehobenAm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBehobenAm.Location = New System.Drawing.Point(140, 275)
        Me.dtpBehobenAm.Name = "dtpBehobenAm"
        Me.dtpBehobenAm.ShowCheckBox = True
        Me.dtpBehobenAm.Size = New System.Drawing.Size(130, 21)
        Me.dtpBehobenAm.TabIndex = 19
        '
        'pnlSkizze
        '
        Me.pnlSkizze.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlSkizze.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlSkizze.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlSkizze.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlSkizze.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSkizze.CaptionHeight = 22
        Me.pnlSkizze.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlSkizze.CaptionText = "Markierung auf der Skizze"
        Me.pnlSkizze.CaptionVisible = True
        Me.pnlSkizze.Controls.Add(Me.picSkizze)
        Me.pnlSkizze.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSkizze.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlSkizze.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlSkizze.GradientStart = System.Drawing.Color.White
        Me.pnlSkizze.Location = New System.Drawing.Point(14, 338)
        Me.pnlSkizze.Name = "pnlSkizze"
        Me.pnlSkizze.PanelIcon = Nothing
        Me.pnlSkizze.PanelIconVisible = False
        Me.pnlSkizze.Size = New System.Drawing.Size(385, 250)
        Me.pnlSkizze.TabIndex = 1
        Me.pnlSkizze.TextAntialias = True
        '
        'picSkizze
        '
        Me.picSkizze.BackColor = System.Drawing.Color.White
        Me.picSkizze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSkizze.Location = New System.Drawing.Point(25, 32)
        Me.picSkizze.Name = "picSkizze"
        Me.picSkizze.Size = New System.Drawing.Size(334, 207)
        Me.picSkizze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSkizze.TabIndex = 20
        Me.picSkizze.TabStop = False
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
        Me.pnlBemerkungen.Location = New System.Drawing.Point(14, 602)
        Me.pnlBemerkungen.Name = "pnlBemerkungen"
        Me.pnlBemerkungen.PanelIcon = Nothing
        Me.pnlBemerkungen.PanelIconVisible = False
        Me.pnlBemerkungen.Size = New System.Drawing.Size(385, 110)
        Me.pnlBemerkungen.TabIndex = 2
        Me.pnlBemerkungen.TextAntialias = True
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.lblBemerkungen.BackColor = System.Drawing.Color.Transparent
        Me.lblBemerkungen.Location = New System.Drawing.Point(11, 13)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.TabIndex = 21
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
        Me.txtBemerkungen.Size = New System.Drawing.Size(354, 65)
        Me.txtBemerkungen.TabIndex = 22
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 726)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 23
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 726)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 24
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmSchadenDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 780)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlBemerkungen)
        Me.Controls.Add(Me.pnlSkizze)
        Me.Controls.Add(Me.pnlSchaden)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchadenDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schaden"
        Me.pnlSchaden.ResumeLayout(False)
        Me.pnlSchaden.PerformLayout()
        Me.pnlSkizze.ResumeLayout(False)
        Me.pnlSkizze.PerformLayout()
        Me.pnlBemerkungen.ResumeLayout(False)
        Me.pnlBemerkungen.PerformLayout()
        CType(Me.picSkizze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSchaden As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblNr As System.Windows.Forms.Label
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dtpDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents dtpZeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblFahrer As System.Windows.Forms.Label
    Friend WithEvents cmbFahrer As System.Windows.Forms.ComboBox
    Friend WithEvents lblKmStand As System.Windows.Forms.Label
    Friend WithEvents txtKmStand As System.Windows.Forms.TextBox
    Friend WithEvents lblSchadenNr As System.Windows.Forms.Label
    Friend WithEvents txtSchadenNr As System.Windows.Forms.TextBox
    Friend WithEvents lblBetrag As System.Windows.Forms.Label
    Friend WithEvents txtBetrag As System.Windows.Forms.TextBox
    Friend WithEvents lblBehoben As System.Windows.Forms.Label
    Friend WithEvents chkBehoben As System.Windows.Forms.CheckBox
    Friend WithEvents lblBehobenAm As System.Windows.Forms.Label
    Friend WithEvents dtpBehobenAm As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlSkizze As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents picSkizze As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBemerkungen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
