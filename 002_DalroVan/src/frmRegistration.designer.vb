<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
        Me.richTextBoxHWKeys = New System.Windows.Forms.RichTextBox()
        Me.richTextBoxSerialNumber = New System.Windows.Forms.RichTextBox()
        Me.cmdStart = New MyXPButton.MyXPButton()
        Me.cmdOnlineRegistration = New MyXPButton.MyXPButton()
        Me.pictureBoxProgress2 = New System.Windows.Forms.PictureBox()
        Me.pictureBoxProgress = New System.Windows.Forms.PictureBox()
        Me.Ti1 = New System.Windows.Forms.Timer(Me.components)
        Me.BTTIP = New CustomTooltip.BalloonToolTip()
        Me.cmdHelp = New MyXPButton.MyXPButton()
        Me.cmdDrucken = New MyXPButton.MyXPButton()
        CType(Me.pictureBoxProgress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBoxProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'richTextBoxHWKeys
        '
        Me.BTTIP.SetBalloonText(Me.richTextBoxHWKeys, Nothing)
        Me.richTextBoxHWKeys.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.richTextBoxHWKeys.Location = New System.Drawing.Point(2, 58)
        Me.richTextBoxHWKeys.Name = "richTextBoxHWKeys"
        Me.richTextBoxHWKeys.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.richTextBoxHWKeys.Size = New System.Drawing.Size(372, 192)
        Me.richTextBoxHWKeys.TabIndex = 0
        Me.richTextBoxHWKeys.Text = resources.GetString("richTextBoxHWKeys.Text")
        '
        'richTextBoxSerialNumber
        '
        Me.BTTIP.SetBalloonText(Me.richTextBoxSerialNumber, Nothing)
        Me.richTextBoxSerialNumber.Location = New System.Drawing.Point(4, 268)
        Me.richTextBoxSerialNumber.Name = "richTextBoxSerialNumber"
        Me.richTextBoxSerialNumber.Size = New System.Drawing.Size(369, 159)
        Me.richTextBoxSerialNumber.TabIndex = 2
        Me.richTextBoxSerialNumber.Text = ""
        '
        'cmdStart
        '
        Me.cmdStart.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTTIP.SetBalloonText(Me.cmdStart, "Sie erhalten über diese Schaltfläche Ihren Registrierungscode, der Online von uns" & _
            "erem Website generiert wird.")
        Me.cmdStart.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdStart.BtnStyle = MyXPButton.emunType.XPStyle.XP
        Me.cmdStart.Location = New System.Drawing.Point(2, 12)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(120, 40)
        Me.cmdStart.TabIndex = 3
        Me.cmdStart.Text = "Registrierungs-Schlüssel anfordern"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdOnlineRegistration
        '
        Me.cmdOnlineRegistration.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTTIP.SetBalloonText(Me.cmdOnlineRegistration, "Mit der Registration und Zahlung der Lizenz(en) wird das Programm PW-Soft.exe frei" & _
            "geschaltet.")
        Me.cmdOnlineRegistration.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdOnlineRegistration.BtnStyle = MyXPButton.emunType.XPStyle.XP
        Me.cmdOnlineRegistration.Location = New System.Drawing.Point(128, 12)
        Me.cmdOnlineRegistration.Name = "cmdOnlineRegistration"
        Me.cmdOnlineRegistration.Size = New System.Drawing.Size(120, 40)
        Me.cmdOnlineRegistration.TabIndex = 5
        Me.cmdOnlineRegistration.Text = "Edition online registrieren"
        Me.cmdOnlineRegistration.UseVisualStyleBackColor = True
        '
        'pictureBoxProgress2
        '
        Me.pictureBoxProgress2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BTTIP.SetBalloonText(Me.pictureBoxProgress2, Nothing)
        Me.pictureBoxProgress2.Location = New System.Drawing.Point(282, 278)
        Me.pictureBoxProgress2.Name = "pictureBoxProgress2"
        Me.pictureBoxProgress2.Size = New System.Drawing.Size(55, 55)
        Me.pictureBoxProgress2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxProgress2.TabIndex = 4
        Me.pictureBoxProgress2.TabStop = False
        '
        'pictureBoxProgress
        '
        Me.pictureBoxProgress.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BTTIP.SetBalloonText(Me.pictureBoxProgress, Nothing)
        Me.pictureBoxProgress.Location = New System.Drawing.Point(282, 69)
        Me.pictureBoxProgress.Name = "pictureBoxProgress"
        Me.pictureBoxProgress.Size = New System.Drawing.Size(55, 55)
        Me.pictureBoxProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxProgress.TabIndex = 1
        Me.pictureBoxProgress.TabStop = False
        '
        'Ti1
        '
        Me.Ti1.Interval = 3000
        '
        'BTTIP
        '
        Me.BTTIP.BackColor = System.Drawing.SystemColors.Info
        Me.BTTIP.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BTTIP.Title = "Informationen"
        '
        'cmdHelp
        '
        Me.cmdHelp.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTTIP.SetBalloonText(Me.cmdHelp, "Hilfe zur Lizenzierung")
        Me.cmdHelp.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdHelp.BtnStyle = MyXPButton.emunType.XPStyle.Simple
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdHelp.Location = New System.Drawing.Point(341, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(33, 28)
        Me.cmdHelp.TabIndex = 90
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdDrucken
        '
        Me.cmdDrucken.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTTIP.SetBalloonText(Me.cmdDrucken, "Status Ihrer PW-Soft Edition ausdrucken")
        Me.cmdDrucken.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDrucken.BtnStyle = MyXPButton.emunType.XPStyle.Simple
        Me.cmdDrucken.Image = CType(resources.GetObject("cmdDrucken.Image"), System.Drawing.Image)
        Me.cmdDrucken.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdDrucken.Location = New System.Drawing.Point(254, 12)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.Size = New System.Drawing.Size(33, 29)
        Me.cmdDrucken.TabIndex = 94
        Me.cmdDrucken.UseVisualStyleBackColor = True
        '
        'frmRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 450)
        Me.Controls.Add(Me.cmdDrucken)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOnlineRegistration)
        Me.Controls.Add(Me.pictureBoxProgress2)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.richTextBoxSerialNumber)
        Me.Controls.Add(Me.pictureBoxProgress)
        Me.Controls.Add(Me.richTextBoxHWKeys)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.Text = "Registrations-Key"
        CType(Me.pictureBoxProgress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBoxProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents richTextBoxHWKeys As System.Windows.Forms.RichTextBox
    Friend WithEvents pictureBoxProgress As System.Windows.Forms.PictureBox
    Friend WithEvents richTextBoxSerialNumber As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdStart As MyXPButton.MyXPButton
    Friend WithEvents pictureBoxProgress2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdOnlineRegistration As MyXPButton.MyXPButton
    Friend WithEvents Ti1 As System.Windows.Forms.Timer
    Friend WithEvents BTTIP As CustomTooltip.BalloonToolTip
    Friend WithEvents cmdHelp As MyXPButton.MyXPButton
    Friend WithEvents cmdDrucken As MyXPButton.MyXPButton
End Class
