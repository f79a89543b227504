<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReifenLagerorte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReifenLagerorte))
        Me.lvReifenLagerorte = New System.Windows.Forms.ListView
        Me.colID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cReifenLagerort = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmdSchliessen = New MyXPButton.MyXPButton
        Me.cmdDeleteReifenLagerort = New MyXPButton.MyXPButton
        Me.cmdEditReifenLagerort = New MyXPButton.MyXPButton
        Me.cmdAddReifenLagerort = New MyXPButton.MyXPButton
        Me.SuspendLayout()
        '
        'lvReifenLagerorte
        '
        Me.lvReifenLagerorte.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvReifenLagerorte.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.cReifenLagerort})
        Me.lvReifenLagerorte.FullRowSelect = True
        Me.lvReifenLagerorte.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvReifenLagerorte.HideSelection = False
        Me.lvReifenLagerorte.HotTracking = True
        Me.lvReifenLagerorte.HoverSelection = True
        Me.lvReifenLagerorte.Location = New System.Drawing.Point(2, 1)
        Me.lvReifenLagerorte.Name = "lvReifenLagerorte"
        Me.lvReifenLagerorte.Size = New System.Drawing.Size(359, 179)
        Me.lvReifenLagerorte.TabIndex = 11
        Me.lvReifenLagerorte.UseCompatibleStateImageBehavior = False
        Me.lvReifenLagerorte.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'cReifenLagerort
        '
        Me.cReifenLagerort.Text = "Lagerorte"
        Me.cReifenLagerort.Width = 300
        '
        'cmdSchliessen
        '
        Me.cmdSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdSchliessen.Image = CType(resources.GetObject("cmdSchliessen.Image"), System.Drawing.Image)
        Me.cmdSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSchliessen.Location = New System.Drawing.Point(174, 189)
        Me.cmdSchliessen.Name = "cmdSchliessen"
        Me.cmdSchliessen.Size = New System.Drawing.Size(188, 44)
        Me.cmdSchliessen.TabIndex = 15
        Me.cmdSchliessen.Text = "&Schliessen"
        Me.cmdSchliessen.UseVisualStyleBackColor = True
        '
        'cmdDeleteReifenLagerort
        '
        Me.cmdDeleteReifenLagerort.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdDeleteReifenLagerort.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdDeleteReifenLagerort.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdDeleteReifenLagerort.Image = CType(resources.GetObject("cmdDeleteReifenLagerort.Image"), System.Drawing.Image)
        Me.cmdDeleteReifenLagerort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeleteReifenLagerort.Location = New System.Drawing.Point(101, 189)
        Me.cmdDeleteReifenLagerort.Name = "cmdDeleteReifenLagerort"
        Me.cmdDeleteReifenLagerort.Size = New System.Drawing.Size(47, 39)
        Me.cmdDeleteReifenLagerort.TabIndex = 14
        Me.cmdDeleteReifenLagerort.UseVisualStyleBackColor = True
        '
        'cmdEditReifenLagerort
        '
        Me.cmdEditReifenLagerort.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdEditReifenLagerort.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdEditReifenLagerort.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdEditReifenLagerort.Image = CType(resources.GetObject("cmdEditReifenLagerort.Image"), System.Drawing.Image)
        Me.cmdEditReifenLagerort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEditReifenLagerort.Location = New System.Drawing.Point(49, 189)
        Me.cmdEditReifenLagerort.Name = "cmdEditReifenLagerort"
        Me.cmdEditReifenLagerort.Size = New System.Drawing.Size(47, 39)
        Me.cmdEditReifenLagerort.TabIndex = 13
        Me.cmdEditReifenLagerort.UseVisualStyleBackColor = True
        '
        'cmdAddReifenLagerort
        '
        Me.cmdAddReifenLagerort.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdAddReifenLagerort.BtnShape = MyXPButton.emunType.BtnShape.Rectangle
        Me.cmdAddReifenLagerort.BtnStyle = MyXPButton.emunType.XPStyle.Standard
        Me.cmdAddReifenLagerort.Image = CType(resources.GetObject("cmdAddReifenLagerort.Image"), System.Drawing.Image)
        Me.cmdAddReifenLagerort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddReifenLagerort.Location = New System.Drawing.Point(5, 189)
        Me.cmdAddReifenLagerort.Name = "cmdAddReifenLagerort"
        Me.cmdAddReifenLagerort.Size = New System.Drawing.Size(40, 39)
        Me.cmdAddReifenLagerort.TabIndex = 12
        Me.cmdAddReifenLagerort.UseVisualStyleBackColor = True
        '
        'frmReifenLagerorte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 234)
        Me.Controls.Add(Me.cmdSchliessen)
        Me.Controls.Add(Me.cmdDeleteReifenLagerort)
        Me.Controls.Add(Me.cmdEditReifenLagerort)
        Me.Controls.Add(Me.cmdAddReifenLagerort)
        Me.Controls.Add(Me.lvReifenLagerorte)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReifenLagerorte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reifen Lagerorte"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdDeleteReifenLagerort As MyXPButton.MyXPButton
    Friend WithEvents cmdEditReifenLagerort As MyXPButton.MyXPButton
    Friend WithEvents cmdAddReifenLagerort As MyXPButton.MyXPButton
    Friend WithEvents lvReifenLagerorte As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReifenLagerort As System.Windows.Forms.ColumnHeader
End Class
