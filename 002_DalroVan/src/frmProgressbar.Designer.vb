<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgressbar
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
        Me.PRGBar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'PRGBar
        '
        Me.PRGBar.Location = New System.Drawing.Point(12, 12)
        Me.PRGBar.Name = "PRGBar"
        Me.PRGBar.Size = New System.Drawing.Size(360, 23)
        Me.PRGBar.TabIndex = 0
        '
        'frmProgressbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 47)
        Me.ControlBox = False
        Me.Controls.Add(Me.PRGBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmProgressbar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bitte warten..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PRGBar As System.Windows.Forms.ProgressBar
End Class
