<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFahrstrecke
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFahrstrecke))
        Me.lvRouten = New System.Windows.Forms.ListView()
        Me.colID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVonOrt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cBisOrt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cKilometer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cBemerkungen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.cmdDeleteRoute = New MyXPButton.MyXPButton()
        Me.cmdEditRoute = New MyXPButton.MyXPButton()
        Me.cmdAddFahrstrecke = New MyXPButton.MyXPButton()
        Me.BTT = New CustomTooltip.BalloonToolTip()
        Me.SuspendLayout()
        '
        'lvRouten
        '
        Me.lvRouten.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BTT.SetBalloonText(Me.lvRouten, Nothing)
        Me.lvRouten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.cIndex, Me.colVonOrt, Me.cBisOrt, Me.cKilometer, Me.cBemerkungen})
        Me.lvRouten.FullRowSelect = True
        Me.lvRouten.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvRouten.HideSelection = False
        Me.lvRouten.HotTracking = True
        Me.lvRouten.HoverSelection = True
        Me.lvRouten.Location = New System.Drawing.Point(2, 12)
        Me.lvRouten.Name = "lvRouten"
        Me.lvRouten.Size = New System.Drawing.Size(709, 335)
        Me.lvRouten.TabIndex = 0
        Me.lvRouten.UseCompatibleStateImageBehavior = False
        Me.lvRouten.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'cIndex
        '
        Me.cIndex.Text = "Nr."
        '
        'colVonOrt
        '
        Me.colVonOrt.Text = "Ab Ort"
        Me.colVonOrt.Width = 130
        '
        'cBisOrt
        '
        Me.cBisOrt.Text = "Bis Ort"
        Me.cBisOrt.Width = 130
        '
        'cKilometer
        '
        Me.cKilometer.Text = "Kilometer"
        Me.cKilometer.Width = 100
        '
        'cBemerkungen
        '
        Me.cBemerkungen.Text = "Bemerkungen"
        Me.cBemerkungen.Width = 280
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdSchliessen, Nothing)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(550, 351)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
        Me.cmdSchliessen.TabIndex = 4
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'cmdDeleteRoute
        '
        Me.cmdDeleteRoute.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdDeleteRoute, "Route löschen")
        Me.cmdDeleteRoute.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteRoute.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDeleteRoute.Image = CType(resources.GetObject("cmdDeleteRoute.Image"), System.Drawing.Image)
        Me.cmdDeleteRoute.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeleteRoute.Location = New System.Drawing.Point(83, 354)
        Me.cmdDeleteRoute.Name = "cmdDeleteRoute"
        Me.cmdDeleteRoute.Size = New System.Drawing.Size(40, 32)
        Me.cmdDeleteRoute.TabIndex = 3
        Me.cmdDeleteRoute.UseVisualStyleBackColor = True
        '
        'cmdEditRoute
        '
        Me.cmdEditRoute.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdEditRoute, "Route bearbeiten")
        Me.cmdEditRoute.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdEditRoute.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdEditRoute.Image = CType(resources.GetObject("cmdEditRoute.Image"), System.Drawing.Image)
        Me.cmdEditRoute.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEditRoute.Location = New System.Drawing.Point(38, 354)
        Me.cmdEditRoute.Name = "cmdEditRoute"
        Me.cmdEditRoute.Size = New System.Drawing.Size(40, 32)
        Me.cmdEditRoute.TabIndex = 2
        Me.cmdEditRoute.UseVisualStyleBackColor = True
        '
        'cmdAddFahrstrecke
        '
        Me.cmdAddFahrstrecke.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdAddFahrstrecke, "Route hinzufügen")
        Me.cmdAddFahrstrecke.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddFahrstrecke.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdAddFahrstrecke.Image = CType(resources.GetObject("cmdAddFahrstrecke.Image"), System.Drawing.Image)
        Me.cmdAddFahrstrecke.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddFahrstrecke.Location = New System.Drawing.Point(0, 354)
        Me.cmdAddFahrstrecke.Name = "cmdAddFahrstrecke"
        Me.cmdAddFahrstrecke.Size = New System.Drawing.Size(34, 32)
        Me.cmdAddFahrstrecke.TabIndex = 1
        Me.cmdAddFahrstrecke.UseVisualStyleBackColor = True
        '
        'BTT
        '
        Me.BTT.BackColor = System.Drawing.SystemColors.Info
        Me.BTT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BTT.Title = "Hinweis"
        '
        'frmFahrstrecke
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 394)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdDeleteRoute)
        Me.Controls.Add(Me.cmdEditRoute)
        Me.Controls.Add(Me.cmdAddFahrstrecke)
        Me.Controls.Add(Me.lvRouten)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFahrstrecke"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Route"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvRouten As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVonOrt As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBisOrt As System.Windows.Forms.ColumnHeader
    Friend WithEvents cKilometer As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBemerkungen As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdDeleteRoute As MyXPButton.MyXPButton
    Friend WithEvents cmdEditRoute As MyXPButton.MyXPButton
    Friend WithEvents cmdAddFahrstrecke As MyXPButton.MyXPButton
    Friend WithEvents BTT As CustomTooltip.BalloonToolTip
End Class
