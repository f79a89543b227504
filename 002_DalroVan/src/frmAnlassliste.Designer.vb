<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnlassliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnlassliste))
        Me.lvAnlässe = New System.Windows.Forms.ListView()
        Me.colID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colAnlass = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblAnlässeListe = New System.Windows.Forms.Label()
        Me.cmdAddAnlass = New MyXPButton.MyXPButton()
        Me.cmdEditAnlass = New MyXPButton.MyXPButton()
        Me.BTT = New CustomTooltip.BalloonToolTip()
        Me.cmdDeleteAnlass = New MyXPButton.MyXPButton()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.SuspendLayout()
        '
        'lvAnlässe
        '
        Me.lvAnlässe.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.BTT.SetBalloonText(Me.lvAnlässe, Nothing)
        Me.lvAnlässe.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colAnlass})
        Me.lvAnlässe.FullRowSelect = True
        Me.lvAnlässe.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvAnlässe.HideSelection = False
        Me.lvAnlässe.HotTracking = True
        Me.lvAnlässe.HoverSelection = True
        Me.lvAnlässe.Location = New System.Drawing.Point(14, 24)
        Me.lvAnlässe.Name = "lvAnlässe"
        Me.lvAnlässe.Size = New System.Drawing.Size(292, 142)
        Me.lvAnlässe.TabIndex = 0
        Me.lvAnlässe.UseCompatibleStateImageBehavior = False
        Me.lvAnlässe.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'colAnlass
        '
        Me.colAnlass.Text = "Anlass"
        Me.colAnlass.Width = 285
        '
        'lblAnlässeListe
        '
        Me.lblAnlässeListe.AutoSize = True
        Me.BTT.SetBalloonText(Me.lblAnlässeListe, Nothing)
        Me.lblAnlässeListe.Location = New System.Drawing.Point(11, 8)
        Me.lblAnlässeListe.Name = "lblAnlässeListe"
        Me.lblAnlässeListe.Size = New System.Drawing.Size(69, 13)
        Me.lblAnlässeListe.TabIndex = 65
        Me.lblAnlässeListe.Text = "Anlässe Liste"
        '
        'cmdAddAnlass
        '
        Me.cmdAddAnlass.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdAddAnlass, "Neuer Anlass erfassen")
        Me.cmdAddAnlass.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddAnlass.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdAddAnlass.Image = CType(resources.GetObject("cmdAddAnlass.Image"), System.Drawing.Image)
        Me.cmdAddAnlass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddAnlass.Location = New System.Drawing.Point(14, 172)
        Me.cmdAddAnlass.Name = "cmdAddAnlass"
        Me.cmdAddAnlass.Size = New System.Drawing.Size(34, 32)
        Me.cmdAddAnlass.TabIndex = 1
        Me.cmdAddAnlass.UseVisualStyleBackColor = True
        '
        'cmdEditAnlass
        '
        Me.cmdEditAnlass.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdEditAnlass, "Anlass bearbeiten")
        Me.cmdEditAnlass.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdEditAnlass.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdEditAnlass.Image = CType(resources.GetObject("cmdEditAnlass.Image"), System.Drawing.Image)
        Me.cmdEditAnlass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEditAnlass.Location = New System.Drawing.Point(52, 172)
        Me.cmdEditAnlass.Name = "cmdEditAnlass"
        Me.cmdEditAnlass.Size = New System.Drawing.Size(40, 32)
        Me.cmdEditAnlass.TabIndex = 2
        Me.cmdEditAnlass.UseVisualStyleBackColor = True
        '
        'BTT
        '
        Me.BTT.BackColor = System.Drawing.SystemColors.Info
        Me.BTT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BTT.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BTT.Title = "Hinweis"
        '
        'cmdDeleteAnlass
        '
        Me.cmdDeleteAnlass.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdDeleteAnlass, "Anlass löschen")
        Me.cmdDeleteAnlass.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteAnlass.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDeleteAnlass.Image = CType(resources.GetObject("cmdDeleteAnlass.Image"), System.Drawing.Image)
        Me.cmdDeleteAnlass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeleteAnlass.Location = New System.Drawing.Point(97, 172)
        Me.cmdDeleteAnlass.Name = "cmdDeleteAnlass"
        Me.cmdDeleteAnlass.Size = New System.Drawing.Size(40, 32)
        Me.cmdDeleteAnlass.TabIndex = 3
        Me.cmdDeleteAnlass.UseVisualStyleBackColor = True
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.BTT.SetBalloonText(Me.cmdSchliessen, Nothing)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(145, 171)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 35)
        Me.cmdSchliessen.TabIndex = 4
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'frmAnlassliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 220)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdDeleteAnlass)
        Me.Controls.Add(Me.cmdEditAnlass)
        Me.Controls.Add(Me.cmdAddAnlass)
        Me.Controls.Add(Me.lblAnlässeListe)
        Me.Controls.Add(Me.lvAnlässe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnlassliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anlassliste bearbeiten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvAnlässe As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAnlass As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAnlässeListe As System.Windows.Forms.Label
    Friend WithEvents cmdAddAnlass As MyXPButton.MyXPButton
    Friend WithEvents cmdEditAnlass As MyXPButton.MyXPButton
    Friend WithEvents BTT As CustomTooltip.BalloonToolTip
    Friend WithEvents cmdDeleteAnlass As MyXPButton.MyXPButton
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
End Class
