<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErinnerung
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmErinnerung))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblText = New System.Windows.Forms.Label
        Me.lblBeginn = New System.Windows.Forms.Label
        Me.lvTermine = New System.Windows.Forms.ListView
        Me.cID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cBetreff = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cTerminIn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmdAlleSchliessen = New MyXPButton.MyXPButton
        Me.cmdClose = New MyXPButton.MyXPButton
        Me.lblErneutErinnern = New System.Windows.Forms.Label
        Me.numUpDown = New System.Windows.Forms.NumericUpDown
        Me.lblMinuten = New System.Windows.Forms.Label
        Me.cmdErneutErinnern = New MyXPButton.MyXPButton
        Me.T2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 34)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(54, 13)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(448, 15)
        Me.lblText.TabIndex = 1
        Me.lblText.Text = "Erinnerungstext "
        '
        'lblBeginn
        '
        Me.lblBeginn.Location = New System.Drawing.Point(54, 29)
        Me.lblBeginn.Name = "lblBeginn"
        Me.lblBeginn.Size = New System.Drawing.Size(448, 15)
        Me.lblBeginn.TabIndex = 2
        Me.lblBeginn.Text = "Beginn:"
        '
        'lvTermine
        '
        Me.lvTermine.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvTermine.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cID, Me.cBetreff, Me.cTerminIn})
        Me.lvTermine.FullRowSelect = True
        Me.lvTermine.GridLines = True
        Me.lvTermine.HideSelection = False
        Me.lvTermine.Location = New System.Drawing.Point(8, 63)
        Me.lvTermine.MultiSelect = False
        Me.lvTermine.Name = "lvTermine"
        Me.lvTermine.Size = New System.Drawing.Size(489, 158)
        Me.lvTermine.TabIndex = 67
        Me.lvTermine.UseCompatibleStateImageBehavior = False
        Me.lvTermine.View = System.Windows.Forms.View.Details
        '
        'cID
        '
        Me.cID.Text = "ID"
        Me.cID.Width = 0
        '
        'cBetreff
        '
        Me.cBetreff.Text = "Betreff"
        Me.cBetreff.Width = 400
        '
        'cTerminIn
        '
        Me.cTerminIn.Text = "Fällig in"
        Me.cTerminIn.Width = 70
        '
        'cmdAlleSchliessen
        '
        Me.cmdAlleSchliessen.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdAlleSchliessen.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdAlleSchliessen.BtnStyle = MyXPButton.emunType.XPStyle.XP
        Me.cmdAlleSchliessen.Location = New System.Drawing.Point(8, 227)
        Me.cmdAlleSchliessen.Name = "cmdAlleSchliessen"
        Me.cmdAlleSchliessen.Size = New System.Drawing.Size(104, 32)
        Me.cmdAlleSchliessen.TabIndex = 68
        Me.cmdAlleSchliessen.Text = "Alle schliessen"
        Me.cmdAlleSchliessen.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdClose.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdClose.BtnStyle = MyXPButton.emunType.XPStyle.XP
        Me.cmdClose.Location = New System.Drawing.Point(393, 227)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(104, 32)
        Me.cmdClose.TabIndex = 69
        Me.cmdClose.Text = "Schliessen"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblErneutErinnern
        '
        Me.lblErneutErinnern.AutoSize = True
        Me.lblErneutErinnern.Location = New System.Drawing.Point(10, 265)
        Me.lblErneutErinnern.Name = "lblErneutErinnern"
        Me.lblErneutErinnern.Size = New System.Drawing.Size(90, 13)
        Me.lblErneutErinnern.TabIndex = 70
        Me.lblErneutErinnern.Text = "Erneut erinnern in"
        '
        'numUpDown
        '
        Me.numUpDown.Location = New System.Drawing.Point(106, 263)
        Me.numUpDown.Name = "numUpDown"
        Me.numUpDown.Size = New System.Drawing.Size(28, 20)
        Me.numUpDown.TabIndex = 71
        Me.numUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblMinuten
        '
        Me.lblMinuten.AutoSize = True
        Me.lblMinuten.Location = New System.Drawing.Point(150, 265)
        Me.lblMinuten.Name = "lblMinuten"
        Me.lblMinuten.Size = New System.Drawing.Size(45, 13)
        Me.lblMinuten.TabIndex = 72
        Me.lblMinuten.Text = "Minuten"
        '
        'cmdErneutErinnern
        '
        Me.cmdErneutErinnern.AdjustImageLocation = New System.Drawing.Point(0, 0)
        Me.cmdErneutErinnern.BtnShape = MyXPButton.emunType.BtnShape.Normal
        Me.cmdErneutErinnern.BtnStyle = MyXPButton.emunType.XPStyle.XP
        Me.cmdErneutErinnern.Location = New System.Drawing.Point(393, 263)
        Me.cmdErneutErinnern.Name = "cmdErneutErinnern"
        Me.cmdErneutErinnern.Size = New System.Drawing.Size(104, 24)
        Me.cmdErneutErinnern.TabIndex = 73
        Me.cmdErneutErinnern.Text = "Erneut erinnern"
        Me.cmdErneutErinnern.UseVisualStyleBackColor = True
        '
        'T2
        '
        Me.T2.Interval = 30000
        '
        'frmErinnerung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 291)
        Me.Controls.Add(Me.cmdErneutErinnern)
        Me.Controls.Add(Me.lblMinuten)
        Me.Controls.Add(Me.numUpDown)
        Me.Controls.Add(Me.lblErneutErinnern)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdAlleSchliessen)
        Me.Controls.Add(Me.lvTermine)
        Me.Controls.Add(Me.lblBeginn)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmErinnerung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Erinnerung"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblBeginn As System.Windows.Forms.Label
    Friend WithEvents lvTermine As System.Windows.Forms.ListView
    Friend WithEvents cID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBetreff As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTerminIn As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAlleSchliessen As MyXPButton.MyXPButton
    Friend WithEvents cmdClose As MyXPButton.MyXPButton
    Friend WithEvents lblErneutErinnern As System.Windows.Forms.Label
    Friend WithEvents numUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinuten As System.Windows.Forms.Label
    Friend WithEvents cmdErneutErinnern As MyXPButton.MyXPButton
    Friend WithEvents T2 As System.Windows.Forms.Timer
End Class
