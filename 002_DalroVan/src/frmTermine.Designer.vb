<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermine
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
        Me.pnlTermin = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblTerminart = New System.Windows.Forms.Label()
        Me.cmbTerminart = New System.Windows.Forms.ComboBox()
        Me.lblOrt = New System.Windows.Forms.Label()
        Me.txtOrt = New System.Windows.Forms.TextBox()
        Me.lblKilometerstand = New System.Windows.Forms.Label()
        Me.txtKilometerstand = New System.Windows.Forms.TextBox()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblZeit = New System.Windows.Forms.Label()
        Me.dtpZeit = New System.Windows.Forms.DateTimePicker()
        Me.lblErledigt = New System.Windows.Forms.Label()
        Me.chkErledigt = New System.Windows.Forms.CheckBox()
        Me.pnlBemerkungen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.pnlTermin.SuspendLayout()
        Me.pnlBemerkungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTermin
        '
        Me.pnlTermin.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlTermin.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlTermin.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlTermin.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlTermin.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTermin.CaptionHeight = 22
        Me.pnlTermin.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlTermin.CaptionText = "Termin"
        Me.pnlTermin.CaptionVisible = True
        Me.pnlTermin.Controls.Add(Me.chkErledigt)
        Me.pnlTermin.Controls.Add(Me.lblErledigt)
        Me.pnlTermin.Controls.Add(Me.dtpZeit)
        Me.pnlTermin.Controls.Add(Me.lblZeit)
        Me.pnlTermin.Controls.Add(Me.dtpDatum)
        Me.pnlTermin.Controls.Add(Me.lblDatum)
        Me.pnlTermin.Controls.Add(Me.txtKilometerstand)
        Me.pnlTermin.Controls.Add(Me.lblKilometerstand)
        Me.pnlTermin.Controls.Add(Me.txtOrt)
        Me.pnlTermin.Controls.Add(Me.lblOrt)
        Me.pnlTermin.Controls.Add(Me.cmbTerminart)
        Me.pnlTermin.Controls.Add(Me.lblTerminart)
        Me.pnlTermin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTermin.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTermin.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlTermin.GradientStart = System.Drawing.Color.White
        Me.pnlTermin.Location = New System.Drawing.Point(14, 14)
        Me.pnlTermin.Name = "pnlTermin"
        Me.pnlTermin.PanelIcon = Nothing
        Me.pnlTermin.PanelIconVisible = False
        Me.pnlTermin.Size = New System.Drawing.Size(385, 202)
        Me.pnlTermin.TabIndex = 0
        Me.pnlTermin.TextAntialias = True
        '
        'lblTerminart
        '
        Me.lblTerminart.AutoSize = True
        Me.lblTerminart.BackColor = System.Drawing.Color.Transparent
        Me.lblTerminart.Location = New System.Drawing.Point(16, 35)
        Me.lblTerminart.Name = "lblTerminart"
        Me.lblTerminart.TabIndex = 0
        Me.lblTerminart.Text = "Terminart:"
        '
        'cmbTerminart
        '
        Me.cmbTerminart.FormattingEnabled = True
        Me.cmbTerminart.Location = New System.Drawing.Point(140, 32)
        Me.cmbTerminart.Name = "cmbTerminart"
        Me.cmbTerminart.Size = New System.Drawing.Size(226, 23)
        Me.cmbTerminart.TabIndex = 1
        '
        'lblOrt
        '
        Me.lblOrt.AutoSize = True
        Me.lblOrt.BackColor = System.Drawing.Color.Transparent
        Me.lblOrt.Location = New System.Drawing.Point(16, 62)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.TabIndex = 2
        Me.lblOrt.Text = "Ort/Text:"
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(140, 59)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(226, 21)
        Me.txtOrt.TabIndex = 3
        '
        'lblKilometerstand
        '
        Me.lblKilometerstand.AutoSize = True
        Me.lblKilometerstand.BackColor = System.Drawing.Color.Transparent
        Me.lblKilometerstand.Location = New System.Drawing.Point(16, 89)
        Me.lblKilometerstand.Name = "lblKilometerstand"
        Me.lblKilometerstand.TabIndex = 4
        Me.lblKilometerstand.Text = "Km-Stand:"
        '
        'txtKilometerstand
        '
        Me.txtKilometerstand.Location = New System.Drawing.Point(140, 86)
        Me.txtKilometerstand.Name = "txtKilometerstand"
        Me.txtKilometerstand.Size = New System.Drawing.Size(100, 21)
        Me.txtKilometerstand.TabIndex = 5
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.BackColor = System.Drawing.Color.Transparent
        Me.lblDatum.Location = New System.Drawing.Point(16, 116)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.TabIndex = 6
        Me.lblDatum.Text = "Datum:"
        '
        'dtpDatum
        '
        Me.dtpDatum.CustomFormat = "dd.MM.yyyy"
        Me.dtpDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDatum.Location = New System.Drawing.Point(140, 113)
        Me.dtpDatum.Name = "dtpDatum"
        Me.dtpDatum.Size = New System.Drawing.Size(110, 21)
        Me.dtpDatum.TabIndex = 7
        '
        'lblZeit
        '
        Me.lblZeit.AutoSize = True
        Me.lblZeit.BackColor = System.Drawing.Color.Transparent
        Me.lblZeit.Location = New System.Drawing.Point(16, 143)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.TabIndex = 8
        Me.lblZeit.Text = "Zeit:"
        '
        'dtpZeit
        '
        Me.dtpZeit.CustomFormat = "HH:mm"
        Me.dtpZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpZeit.Location = New System.Drawing.Point(140, 140)
        Me.dtpZeit.Name = "dtpZeit"
        Me.dtpZeit.ShowUpDown = True
        Me.dtpZeit.Size = New System.Drawing.Size(80, 21)
        Me.dtpZeit.TabIndex = 9
        '
        'lblErledigt
        '
        Me.lblErledigt.AutoSize = True
        Me.lblErledigt.BackColor = System.Drawing.Color.Transparent
        Me.lblErledigt.Location = New System.Drawing.Point(16, 170)
        Me.lblErledigt.Name = "lblErledigt"
        Me.lblErledigt.TabIndex = 10
        Me.lblErledigt.Text = "Erledigt:"
        '
        'chkErledigt
        '
        Me.chkErledigt.AutoSize = True
        Me.chkErledigt.Location = New System.Drawing.Point(140, 170)
        Me.chkErledigt.Name = "chkErledigt"
        Me.chkErledigt.Size = New System.Drawing.Size(15, 14)
        Me.chkErledigt.TabIndex = 11
        Me.chkErledigt.UseVisualStyleBackColor = True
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
        Me.pnlBemerkungen.Location = New System.Drawing.Point(14, 230)
        Me.pnlBemerkungen.Name = "pnlBemerkungen"
        Me.pnlBemerkungen.PanelIcon = Nothing
        Me.pnlBemerkungen.PanelIconVisible = False
        Me.pnlBemerkungen.Size = New System.Drawing.Size(385, 120)
        Me.pnlBemerkungen.TabIndex = 1
        Me.pnlBemerkungen.TextAntialias = True
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.lblBemerkungen.BackColor = System.Drawing.Color.Transparent
        Me.lblBemerkungen.Location = New System.Drawing.Point(11, 13)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.TabIndex = 12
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
        Me.txtBemerkungen.TabIndex = 13
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 364)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 14
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 364)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 15
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmTermine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 418)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlBemerkungen)
        Me.Controls.Add(Me.pnlTermin)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTermine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Termin"
        Me.pnlTermin.ResumeLayout(False)
        Me.pnlTermin.PerformLayout()
        Me.pnlBemerkungen.ResumeLayout(False)
        Me.pnlBemerkungen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTermin As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblTerminart As System.Windows.Forms.Label
    Friend WithEvents cmbTerminart As System.Windows.Forms.ComboBox
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblKilometerstand As System.Windows.Forms.Label
    Friend WithEvents txtKilometerstand As System.Windows.Forms.TextBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dtpDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents dtpZeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblErledigt As System.Windows.Forms.Label
    Friend WithEvents chkErledigt As System.Windows.Forms.CheckBox
    Friend WithEvents pnlBemerkungen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
