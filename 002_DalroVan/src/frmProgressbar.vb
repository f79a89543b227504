Public Class frmProgressbar
    Inherits System.Windows.Forms.Form
    Friend WithEvents PRGBar As New System.Windows.Forms.ProgressBar
End Class
