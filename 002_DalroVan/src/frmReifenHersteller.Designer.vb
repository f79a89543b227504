<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReifenHersteller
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReifenHersteller))
        Me.lvReifenHersteller = New System.Windows.Forms.ListView()
        Me.colID = New System.Windows.Forms.ColumnHeader()
        Me.cReifenHersteller = New System.Windows.Forms.ColumnHeader()
        Me.cmdSchliessen = New MyXPButton.MyXPButton()
        Me.cmdDeleteReifenHersteller = New MyXPButton.MyXPButton()
        Me.cmdEditReifenHersteller = New MyXPButton.MyXPButton()
        Me.cmdAddReifenHersteller = New MyXPButton.MyXPButton()
        Me.SuspendLayout()
        '
        'lvReifenHersteller
        '
        Me.lvReifenHersteller.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvReifenHersteller.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.cReifenHersteller})
        Me.lvReifenHersteller.FullRowSelect = True
        Me.lvReifenHersteller.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvReifenHersteller.HideSelection = False
        Me.lvReifenHersteller.HotTracking = True
        Me.lvReifenHersteller.HoverSelection = True
        Me.lvReifenHersteller.Location = New System.Drawing.Point(2, 2)
        Me.lvReifenHersteller.Name = "lvReifenHersteller"
        Me.lvReifenHersteller.Size = New System.Drawing.Size(308, 156)
        Me.lvReifenHersteller.TabIndex = 6
        Me.lvReifenHersteller.UseCompatibleStateImageBehavior = False
        Me.lvReifenHersteller.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'cReifenHersteller
        '
        Me.cReifenHersteller.Text = "Hersteller"
        Me.cReifenHersteller.Width = 300
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(149, 165)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(161, 38)
        Me.cmdSchliessen.TabIndex = 10
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'cmdDeleteReifenHersteller
        '
        Me.cmdDeleteReifenHersteller.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdDeleteReifenHersteller.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteReifenHersteller.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdDeleteReifenHersteller.Image = CType(resources.GetObject("cmdDeleteReifenHersteller.Image"), System.Drawing.Image)
        Me.cmdDeleteReifenHersteller.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeleteReifenHersteller.Location = New System.Drawing.Point(87, 165)
        Me.cmdDeleteReifenHersteller.Name = "cmdDeleteReifenHersteller"
        Me.cmdDeleteReifenHersteller.Size = New System.Drawing.Size(40, 34)
        Me.cmdDeleteReifenHersteller.TabIndex = 9
        Me.cmdDeleteReifenHersteller.UseVisualStyleBackColor = True
        '
        'cmdEditReifenHersteller
        '
        Me.cmdEditReifenHersteller.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdEditReifenHersteller.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdEditReifenHersteller.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdEditReifenHersteller.Image = CType(resources.GetObject("cmdEditReifenHersteller.Image"), System.Drawing.Image)
        Me.cmdEditReifenHersteller.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEditReifenHersteller.Location = New System.Drawing.Point(42, 165)
        Me.cmdEditReifenHersteller.Name = "cmdEditReifenHersteller"
        Me.cmdEditReifenHersteller.Size = New System.Drawing.Size(40, 34)
        Me.cmdEditReifenHersteller.TabIndex = 8
        Me.cmdEditReifenHersteller.UseVisualStyleBackColor = True
        '
        'cmdAddReifenHersteller
        '
        Me.cmdAddReifenHersteller.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdAddReifenHersteller.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddReifenHersteller.BtnStyle = MyXPButton.emunType.XPStyle.Default
        Me.cmdAddReifenHersteller.Image = CType(resources.GetObject("cmdAddReifenHersteller.Image"), System.Drawing.Image)
        Me.cmdAddReifenHersteller.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddReifenHersteller.Location = New System.Drawing.Point(4, 165)
        Me.cmdAddReifenHersteller.Name = "cmdAddReifenHersteller"
        Me.cmdAddReifenHersteller.Size = New System.Drawing.Size(34, 34)
        Me.cmdAddReifenHersteller.TabIndex = 7
        Me.cmdAddReifenHersteller.UseVisualStyleBackColor = True
        '
        'frmReifenHersteller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 209)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdDeleteReifenHersteller)
        Me.Controls.Add(Me.cmdEditReifenHersteller)
        Me.Controls.Add(Me.cmdAddReifenHersteller)
        Me.Controls.Add(Me.lvReifenHersteller)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReifenHersteller"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reifen-Hersteller"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdDeleteReifenHersteller As MyXPButton.MyXPButton
    Friend WithEvents cmdEditReifenHersteller As MyXPButton.MyXPButton
    Friend WithEvents cmdAddReifenHersteller As MyXPButton.MyXPButton
    Friend WithEvents lvReifenHersteller As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReifenHersteller As System.Windows.Forms.ColumnHeader
End Class
