<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmÜbrigeKostenDetails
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
        Me.pnlKosten = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblNr = New System.Windows.Forms.Label()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblKostenart = New System.Windows.Forms.Label()
        Me.cmbKostenart = New System.Windows.Forms.ComboBox()
        Me.lblKosten = New System.Windows.Forms.Label()
        Me.txtKosten = New System.Windows.Forms.TextBox()
        Me.lblMwSt = New System.Windows.Forms.Label()
        Me.txtMwSt = New System.Windows.Forms.TextBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.lblIntervall = New System.Windows.Forms.Label()
        Me.cmbIntervall = New System.Windows.Forms.ComboBox()
        Me.lblIntervallBis = New System.Windows.Forms.Label()
        Me.dtpIntervallBis = New System.Windows.Forms.DateTimePicker()
        Me.pnlBemerkungen = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.pnlKosten.SuspendLayout()
        Me.pnlBemerkungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlKosten
        '
        Me.pnlKosten.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlKosten.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlKosten.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlKosten.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlKosten.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKosten.CaptionHeight = 22
        Me.pnlKosten.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlKosten.CaptionText = "Übrige Kosten"
        Me.pnlKosten.CaptionVisible = True
        Me.pnlKosten.Controls.Add(Me.dtpIntervallBis)
        Me.pnlKosten.Controls.Add(Me.lblIntervallBis)
        Me.pnlKosten.Controls.Add(Me.cmbIntervall)
        Me.pnlKosten.Controls.Add(Me.lblIntervall)
        Me.pnlKosten.Controls.Add(Me.txtTotal)
        Me.pnlKosten.Controls.Add(Me.lblTotal)
        Me.pnlKosten.Controls.Add(Me.txtMwSt)
        Me.pnlKosten.Controls.Add(Me.lblMwSt)
        Me.pnlKosten.Controls.Add(Me.txtKosten)
        Me.pnlKosten.Controls.Add(Me.lblKosten)
        Me.pnlKosten.Controls.Add(Me.cmbKostenart)
        Me.pnlKosten.Controls.Add(Me.lblKostenart)
        Me.pnlKosten.Controls.Add(Me.dtpDatum)
        Me.pnlKosten.Controls.Add(Me.lblDatum)
        Me.pnlKosten.Controls.Add(Me.txtNr)
        Me.pnlKosten.Controls.Add(Me.lblNr)
        Me.pnlKosten.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlKosten.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlKosten.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlKosten.GradientStart = System.Drawing.Color.White
        Me.pnlKosten.Location = New System.Drawing.Point(14, 14)
        Me.pnlKosten.Name = "pnlKosten"
        Me.pnlKosten.PanelIcon = Nothing
        Me.pnlKosten.PanelIconVisible = False
        Me.pnlKosten.Size = New System.Drawing.Size(385, 256)
        Me.pnlKosten.TabIndex = 0
        Me.pnlKosten.TextAntialias = True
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
        'lblKostenart
        '
        Me.lblKostenart.AutoSize = True
        Me.lblKostenart.BackColor = System.Drawing.Color.Transparent
        Me.lblKostenart.Location = New System.Drawing.Point(16, 89)
        Me.lblKostenart.Name = "lblKostenart"
        Me.lblKostenart.TabIndex = 4
        Me.lblKostenart.Text = "Kostenart:"
        '
        'cmbKostenart
        '
        Me.cmbKostenart.FormattingEnabled = True
        Me.cmbKostenart.Location = New System.Drawing.Point(140, 86)
        Me.cmbKostenart.Name = "cmbKostenart"
        Me.cmbKostenart.Size = New System.Drawing.Size(226, 23)
        Me.cmbKostenart.TabIndex = 5
        '
        'lblKosten
        '
        Me.lblKosten.AutoSize = True
        Me.lblKosten.BackColor = System.Drawing.Color.Transparent
        Me.lblKosten.Location = New System.Drawing.Point(16, 116)
        Me.lblKosten.Name = "lblKosten"
        Me.lblKosten.TabIndex = 6
        Me.lblKosten.Text = "Kosten:"
        '
        'txtKosten
        '
        Me.txtKosten.Location = New System.Drawing.Point(140, 113)
        Me.txtKosten.Name = "txtKosten"
        Me.txtKosten.Size = New System.Drawing.Size(100, 21)
        Me.txtKosten.TabIndex = 7
        '
        'lblMwSt
        '
        Me.lblMwSt.AutoSize = True
        Me.lblMwSt.BackColor = System.Drawing.Color.Transparent
        Me.lblMwSt.Location = New System.Drawing.Point(16, 143)
        Me.lblMwSt.Name = "lblMwSt"
        Me.lblMwSt.TabIndex = 8
        Me.lblMwSt.Text = "MwSt:"
        '
        'txtMwSt
        '
        Me.txtMwSt.Location = New System.Drawing.Point(140, 140)
        Me.txtMwSt.Name = "txtMwSt"
        Me.txtMwSt.Size = New System.Drawing.Size(100, 21)
        Me.txtMwSt.TabIndex = 9
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Location = New System.Drawing.Point(16, 170)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 10
        Me.lblTotal.Text = "Total:"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(140, 167)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 21)
        Me.txtTotal.TabIndex = 11
        '
        'lblIntervall
        '
        Me.lblIntervall.AutoSize = True
        Me.lblIntervall.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervall.Location = New System.Drawing.Point(16, 197)
        Me.lblIntervall.Name = "lblIntervall"
        Me.lblIntervall.TabIndex = 12
        Me.lblIntervall.Text = "Intervall:"
        '
        'cmbIntervall
        '
        Me.cmbIntervall.FormattingEnabled = True
        Me.cmbIntervall.Items.AddRange(New Object() {"einmalig", "monatlich", "vierteljährlich", "halbjährlich", "jährlich"})
        Me.cmbIntervall.Location = New System.Drawing.Point(140, 194)
        Me.cmbIntervall.Name = "cmbIntervall"
        Me.cmbIntervall.Size = New System.Drawing.Size(160, 23)
        Me.cmbIntervall.TabIndex = 13
        '
        'lblIntervallBis
        '
        Me.lblIntervallBis.AutoSize = True
        Me.lblIntervallBis.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervallBis.Location = New System.Drawing.Point(16, 224)
        Me.lblIntervallBis.Name = "lblIntervallBis"
        Me.lblIntervallBis.TabIndex = 14
        Me.lblIntervallBis.Text = "Intervall Bis:"
        '
        'dtpIntervallBis
        '
        Me.dtpIntervallBis.CustomFormat = "dd.MM.yyyy"
        Me.dtpIntervallBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIntervallBis.Location = New System.Drawing.Point(140, 221)
        Me.dtpIntervallBis.Name = "dtpIntervallBis"
        Me.dtpIntervallBis.ShowCheckBox = True
        Me.dtpIntervallBis.Size = New System.Drawing.Size(130, 21)
        Me.dtpIntervallBis.TabIndex = 15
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
        Me.pnlBemerkungen.Location = New System.Drawing.Point(14, 284)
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
        Me.lblBemerkungen.TabIndex = 16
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
        Me.txtBemerkungen.TabIndex = 17
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 418)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 18
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 418)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 19
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmÜbrigeKostenDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 472)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlBemerkungen)
        Me.Controls.Add(Me.pnlKosten)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmÜbrigeKostenDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Übrige Kosten"
        Me.pnlKosten.ResumeLayout(False)
        Me.pnlKosten.PerformLayout()
        Me.pnlBemerkungen.ResumeLayout(False)
        Me.pnlBemerkungen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlKosten As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblNr As System.Windows.Forms.Label
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dtpDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblKostenart As System.Windows.Forms.Label
    Friend WithEvents cmbKostenart As System.Windows.Forms.ComboBox
    Friend WithEvents lblKosten As System.Windows.Forms.Label
    Friend WithEvents txtKosten As System.Windows.Forms.TextBox
    Friend WithEvents lblMwSt As System.Windows.Forms.Label
    Friend WithEvents txtMwSt As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblIntervall As System.Windows.Forms.Label
    Friend WithEvents cmbIntervall As System.Windows.Forms.ComboBox
    Friend WithEvents lblIntervallBis As System.Windows.Forms.Label
    Friend WithEvents dtpIntervallBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlBemerkungen As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
