<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReparaturen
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
        Me.pnlReparatur = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lblNr = New System.Windows.Forms.Label()
        Me.txtNr = New System.Windows.Forms.TextBox()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dtpDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblBeleg = New System.Windows.Forms.Label()
        Me.txtBeleg = New System.Windows.Forms.TextBox()
        Me.lblKmStand = New System.Windows.Forms.Label()
        Me.txtKmStand = New System.Windows.Forms.TextBox()
        Me.lblKosten = New System.Windows.Forms.Label()
        Me.txtKosten = New System.Windows.Forms.TextBox()
        Me.lblMwSt = New System.Windows.Forms.Label()
        Me.txtMwSt = New System.Windows.Forms.TextBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.lblGarage = New System.Windows.Forms.Label()
        Me.txtGarage = New System.Windows.Forms.TextBox()
        Me.lblBezeichnung = New System.Windows.Forms.Label()
        Me.txtBezeichnung = New System.Windows.Forms.TextBox()
        Me.pnlDokumente = New EnhancedPanel.EnhancedPanel.PSLPanel()
        Me.lstDokumente = New System.Windows.Forms.ListBox()
        Me.cmdDokumentAdd = New MyXPButton.MyXPButton()
        Me.cmdDokumentDelete = New MyXPButton.MyXPButton()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.ofdDokument = New System.Windows.Forms.OpenFileDialog()
        Me.pnlReparatur.SuspendLayout()
        Me.pnlDokumente.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlReparatur
        '
        Me.pnlReparatur.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlReparatur.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlReparatur.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlReparatur.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlReparatur.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlReparatur.CaptionHeight = 22
        Me.pnlReparatur.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlReparatur.CaptionText = "Reparatur"
        Me.pnlReparatur.CaptionVisible = True
        Me.pnlReparatur.Controls.Add(Me.txtBezeichnung)
        Me.pnlReparatur.Controls.Add(Me.lblBezeichnung)
        Me.pnlReparatur.Controls.Add(Me.txtGarage)
        Me.pnlReparatur.Controls.Add(Me.lblGarage)
        Me.pnlReparatur.Controls.Add(Me.txtTotal)
        Me.pnlReparatur.Controls.Add(Me.lblTotal)
        Me.pnlReparatur.Controls.Add(Me.txtMwSt)
        Me.pnlReparatur.Controls.Add(Me.lblMwSt)
        Me.pnlReparatur.Controls.Add(Me.txtKosten)
        Me.pnlReparatur.Controls.Add(Me.lblKosten)
        Me.pnlReparatur.Controls.Add(Me.txtKmStand)
        Me.pnlReparatur.Controls.Add(Me.lblKmStand)
        Me.pnlReparatur.Controls.Add(Me.txtBeleg)
        Me.pnlReparatur.Controls.Add(Me.lblBeleg)
        Me.pnlReparatur.Controls.Add(Me.dtpDatum)
        Me.pnlReparatur.Controls.Add(Me.lblDatum)
        Me.pnlReparatur.Controls.Add(Me.txtNr)
        Me.pnlReparatur.Controls.Add(Me.lblNr)
        Me.pnlReparatur.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlReparatur.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlReparatur.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlReparatur.GradientStart = System.Drawing.Color.White
        Me.pnlReparatur.Location = New System.Drawing.Point(14, 14)
        Me.pnlReparatur.Name = "pnlReparatur"
        Me.pnlReparatur.PanelIcon = Nothing
        Me.pnlReparatur.PanelIconVisible = False
        Me.pnlReparatur.Size = New System.Drawing.Size(385, 283)
        Me.pnlReparatur.TabIndex = 0
        Me.pnlReparatur.TextAntialias = True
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
        'lblBeleg
        '
        Me.lblBeleg.AutoSize = True
        Me.lblBeleg.BackColor = System.Drawing.Color.Transparent
        Me.lblBeleg.Location = New System.Drawing.Point(16, 89)
        Me.lblBeleg.Name = "lblBeleg"
        Me.lblBeleg.TabIndex = 4
        Me.lblBeleg.Text = "Beleg:"
        '
        'txtBeleg
        '
        Me.txtBeleg.Location = New System.Drawing.Point(140, 86)
        Me.txtBeleg.Name = "txtBeleg"
        Me.txtBeleg.Size = New System.Drawing.Size(226, 21)
        Me.txtBeleg.TabIndex = 5
        '
        'lblKmStand
        '
        Me.lblKmStand.AutoSize = True
        Me.lblKmStand.BackColor = System.Drawing.Color.Transparent
        Me.lblKmStand.Location = New System.Drawing.Point(16, 116)
        Me.lblKmStand.Name = "lblKmStand"
        Me.lblKmStand.TabIndex = 6
        Me.lblKmStand.Text = "Km-Stand:"
        '
        'txtKmStand
        '
        Me.txtKmStand.Location = New System.Drawing.Point(140, 113)
        Me.txtKmStand.Name = "txtKmStand"
        Me.txtKmStand.Size = New System.Drawing.Size(100, 21)
        Me.txtKmStand.TabIndex = 7
        '
        'lblKosten
        '
        Me.lblKosten.AutoSize = True
        Me.lblKosten.BackColor = System.Drawing.Color.Transparent
        Me.lblKosten.Location = New System.Drawing.Point(16, 143)
        Me.lblKosten.Name = "lblKosten"
        Me.lblKosten.TabIndex = 8
        Me.lblKosten.Text = "Kosten:"
        '
        'txtKosten
        '
        Me.txtKosten.Location = New System.Drawing.Point(140, 140)
        Me.txtKosten.Name = "txtKosten"
        Me.txtKosten.Size = New System.Drawing.Size(100, 21)
        Me.txtKosten.TabIndex = 9
        '
        'lblMwSt
        '
        Me.lblMwSt.AutoSize = True
        Me.lblMwSt.BackColor = System.Drawing.Color.Transparent
        Me.lblMwSt.Location = New System.Drawing.Point(16, 170)
        Me.lblMwSt.Name = "lblMwSt"
        Me.lblMwSt.TabIndex = 10
        Me.lblMwSt.Text = "MwSt:"
        '
        'txtMwSt
        '
        Me.txtMwSt.Location = New System.Drawing.Point(140, 167)
        Me.txtMwSt.Name = "txtMwSt"
        Me.txtMwSt.Size = New System.Drawing.Size(100, 21)
        Me.txtMwSt.TabIndex = 11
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
        'lblGarage
        '
        Me.lblGarage.AutoSize = True
        Me.lblGarage.BackColor = System.Drawing.Color.Transparent
        Me.lblGarage.Location = New System.Drawing.Point(16, 224)
        Me.lblGarage.Name = "lblGarage"
        Me.lblGarage.TabIndex = 14
        Me.lblGarage.Text = "Bei Garage:"
        '
        'txtGarage
        '
        Me.txtGarage.Location = New System.Drawing.Point(140, 221)
        Me.txtGarage.Name = "txtGarage"
        Me.txtGarage.Size = New System.Drawing.Size(226, 21)
        Me.txtGarage.TabIndex = 15
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.AutoSize = True
        Me.lblBezeichnung.BackColor = System.Drawing.Color.Transparent
        Me.lblBezeichnung.Location = New System.Drawing.Point(16, 251)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.TabIndex = 16
        Me.lblBezeichnung.Text = "Bezeichnung:"
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.Location = New System.Drawing.Point(140, 248)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Size = New System.Drawing.Size(226, 21)
        Me.txtBezeichnung.TabIndex = 17
        '
        'pnlDokumente
        '
        Me.pnlDokumente.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.pnlDokumente.BorderStyle = EnhancedPanel.EnhancedPanel.BorderStyles.RoundedBoth
        Me.pnlDokumente.CaptionBeginColor = System.Drawing.Color.GhostWhite
        Me.pnlDokumente.CaptionEndColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlDokumente.CaptionGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDokumente.CaptionHeight = 22
        Me.pnlDokumente.CaptionPosition = EnhancedPanel.EnhancedPanel.CaptionPositions.Top
        Me.pnlDokumente.CaptionText = "Dokumente"
        Me.pnlDokumente.CaptionVisible = True
        Me.pnlDokumente.Controls.Add(Me.cmdDokumentDelete)
        Me.pnlDokumente.Controls.Add(Me.cmdDokumentAdd)
        Me.pnlDokumente.Controls.Add(Me.lstDokumente)
        Me.pnlDokumente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDokumente.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDokumente.GradientEnd = System.Drawing.Color.GhostWhite
        Me.pnlDokumente.GradientStart = System.Drawing.Color.White
        Me.pnlDokumente.Location = New System.Drawing.Point(14, 311)
        Me.pnlDokumente.Name = "pnlDokumente"
        Me.pnlDokumente.PanelIcon = Nothing
        Me.pnlDokumente.PanelIconVisible = False
        Me.pnlDokumente.Size = New System.Drawing.Size(385, 170)
        Me.pnlDokumente.TabIndex = 1
        Me.pnlDokumente.TextAntialias = True
        '
        'lstDokumente
        '
        Me.lstDokumente.FormattingEnabled = True
        Me.lstDokumente.HorizontalScrollbar = True
        Me.lstDokumente.ItemHeight = 15
        Me.lstDokumente.Location = New System.Drawing.Point(14, 32)
        Me.lstDokumente.Name = "lstDokumente"
        Me.lstDokumente.Size = New System.Drawing.Size(354, 94)
        Me.lstDokumente.TabIndex = 18
        '
        'cmdDokumentAdd
        '
        Me.cmdDokumentAdd.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdDokumentAdd.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDokumentAdd.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDokumentAdd.Location = New System.Drawing.Point(14, 130)
        Me.cmdDokumentAdd.Name = "cmdDokumentAdd"
        Me.cmdDokumentAdd.Size = New System.Drawing.Size(170, 30)
        Me.cmdDokumentAdd.TabIndex = 19
        Me.cmdDokumentAdd.Text = "Dokument hinzufügen"
        Me.cmdDokumentAdd.UseVisualStyleBackColor = True
        '
        'cmdDokumentDelete
        '
        Me.cmdDokumentDelete.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdDokumentDelete.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDokumentDelete.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDokumentDelete.Location = New System.Drawing.Point(198, 130)
        Me.cmdDokumentDelete.Name = "cmdDokumentDelete"
        Me.cmdDokumentDelete.Size = New System.Drawing.Size(170, 30)
        Me.cmdDokumentDelete.TabIndex = 20
        Me.cmdDokumentDelete.Text = "Dokument entfernen"
        Me.cmdDokumentDelete.UseVisualStyleBackColor = True
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSpeichern.Location = New System.Drawing.Point(14, 495)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(188, 40)
        Me.cmdSpeichern.TabIndex = 21
        Me.cmdSpeichern.Text = "&Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Location = New System.Drawing.Point(211, 495)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 40)
        Me.cmdSchliessen.TabIndex = 22
        Me.cmdSchliessen.Text = "S&chliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmReparaturen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 549)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.pnlDokumente)
        Me.Controls.Add(Me.pnlReparatur)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReparaturen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reparatur"
        Me.pnlReparatur.ResumeLayout(False)
        Me.pnlReparatur.PerformLayout()
        Me.pnlDokumente.ResumeLayout(False)
        Me.pnlDokumente.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlReparatur As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lblNr As System.Windows.Forms.Label
    Friend WithEvents txtNr As System.Windows.Forms.TextBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dtpDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBeleg As System.Windows.Forms.Label
    Friend WithEvents txtBeleg As System.Windows.Forms.TextBox
    Friend WithEvents lblKmStand As System.Windows.Forms.Label
    Friend WithEvents txtKmStand As System.Windows.Forms.TextBox
    Friend WithEvents lblKosten As System.Windows.Forms.Label
    Friend WithEvents txtKosten As System.Windows.Forms.TextBox
    Friend WithEvents lblMwSt As System.Windows.Forms.Label
    Friend WithEvents txtMwSt As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblGarage As System.Windows.Forms.Label
    Friend WithEvents txtGarage As System.Windows.Forms.TextBox
    Friend WithEvents lblBezeichnung As System.Windows.Forms.Label
    Friend WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents pnlDokumente As EnhancedPanel.EnhancedPanel.PSLPanel
    Friend WithEvents lstDokumente As System.Windows.Forms.ListBox
    Friend WithEvents cmdDokumentAdd As MyXPButton.MyXPButton
    Friend WithEvents cmdDokumentDelete As MyXPButton.MyXPButton
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents ofdDokument As System.Windows.Forms.OpenFileDialog
End Class
