<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFahrstreckeNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFahrstreckeNew))
        Me.lblAbOrt = New System.Windows.Forms.Label()
        Me.txtAbOrt = New System.Windows.Forms.TextBox()
        Me.txtBisOrt = New System.Windows.Forms.TextBox()
        Me.lblBisOrt = New System.Windows.Forms.Label()
        Me.lblKilometer = New System.Windows.Forms.Label()
        Me.txtKilometer = New System.Windows.Forms.TextBox()
        Me.lblBemerkungen = New System.Windows.Forms.Label()
        Me.txtBemerkungen = New System.Windows.Forms.TextBox()
        Me.cmdSpeichern = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.SuspendLayout()
        '
        'lblAbOrt
        '
        Me.lblAbOrt.AutoSize = True
        Me.lblAbOrt.Location = New System.Drawing.Point(7, 21)
        Me.lblAbOrt.Name = "lblAbOrt"
        Me.lblAbOrt.Size = New System.Drawing.Size(40, 15)
        Me.lblAbOrt.TabIndex = 0
        Me.lblAbOrt.Text = "Ab Ort"
        '
        'txtAbOrt
        '
        Me.txtAbOrt.Location = New System.Drawing.Point(52, 16)
        Me.txtAbOrt.MaxLength = 100
        Me.txtAbOrt.Name = "txtAbOrt"
        Me.txtAbOrt.Size = New System.Drawing.Size(171, 21)
        Me.txtAbOrt.TabIndex = 1
        '
        'txtBisOrt
        '
        Me.txtBisOrt.Location = New System.Drawing.Point(287, 15)
        Me.txtBisOrt.MaxLength = 100
        Me.txtBisOrt.Name = "txtBisOrt"
        Me.txtBisOrt.Size = New System.Drawing.Size(171, 21)
        Me.txtBisOrt.TabIndex = 2
        '
        'lblBisOrt
        '
        Me.lblBisOrt.AutoSize = True
        Me.lblBisOrt.Location = New System.Drawing.Point(242, 20)
        Me.lblBisOrt.Name = "lblBisOrt"
        Me.lblBisOrt.Size = New System.Drawing.Size(44, 15)
        Me.lblBisOrt.TabIndex = 2
        Me.lblBisOrt.Text = "Bis Ort"
        '
        'lblKilometer
        '
        Me.lblKilometer.AutoSize = True
        Me.lblKilometer.Location = New System.Drawing.Point(478, 20)
        Me.lblKilometer.Name = "lblKilometer"
        Me.lblKilometer.Size = New System.Drawing.Size(24, 15)
        Me.lblKilometer.TabIndex = 4
        Me.lblKilometer.Text = "KM"
        '
        'txtKilometer
        '
        Me.txtKilometer.Location = New System.Drawing.Point(511, 15)
        Me.txtKilometer.MaxLength = 20
        Me.txtKilometer.Name = "txtKilometer"
        Me.txtKilometer.Size = New System.Drawing.Size(74, 21)
        Me.txtKilometer.TabIndex = 3
        '
        'lblBemerkungen
        '
        Me.lblBemerkungen.AutoSize = True
        Me.lblBemerkungen.BackColor = System.Drawing.SystemColors.Control
        Me.lblBemerkungen.Location = New System.Drawing.Point(7, 51)
        Me.lblBemerkungen.Name = "lblBemerkungen"
        Me.lblBemerkungen.Size = New System.Drawing.Size(88, 15)
        Me.lblBemerkungen.TabIndex = 16
        Me.lblBemerkungen.Text = "Bemerkungen:"
        '
        'txtBemerkungen
        '
        Me.txtBemerkungen.AcceptsTab = True
        Me.txtBemerkungen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemerkungen.Location = New System.Drawing.Point(10, 69)
        Me.txtBemerkungen.Multiline = True
        Me.txtBemerkungen.Name = "txtBemerkungen"
        Me.txtBemerkungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBemerkungen.Size = New System.Drawing.Size(575, 98)
        Me.txtBemerkungen.TabIndex = 4
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSpeichern.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSpeichern.BtnStyle = MyXPButton.emunType.XPStyle.Vista
        Me.cmdSpeichern.Image = CType(resources.GetObject("cmdSpeichern.Image"), System.Drawing.Image)
        Me.cmdSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSpeichern.Location = New System.Drawing.Point(10, 173)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(161, 35)
        Me.cmdSpeichern.TabIndex = 5
        Me.cmdSpeichern.Text = "S&peichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Vista
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(424, 173)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
        Me.cmdSchliessen.TabIndex = 6
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmFahrstreckeNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 216)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.lblBemerkungen)
        Me.Controls.Add(Me.txtBemerkungen)
        Me.Controls.Add(Me.txtKilometer)
        Me.Controls.Add(Me.lblKilometer)
        Me.Controls.Add(Me.txtBisOrt)
        Me.Controls.Add(Me.lblBisOrt)
        Me.Controls.Add(Me.txtAbOrt)
        Me.Controls.Add(Me.lblAbOrt)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFahrstreckeNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neue Route erfassen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAbOrt As System.Windows.Forms.Label
    Friend WithEvents txtAbOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtBisOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblBisOrt As System.Windows.Forms.Label
    Friend WithEvents lblKilometer As System.Windows.Forms.Label
    Friend WithEvents txtKilometer As System.Windows.Forms.TextBox
    Friend WithEvents lblBemerkungen As System.Windows.Forms.Label
    Friend WithEvents txtBemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeichern As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
