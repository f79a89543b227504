Public Class frmSchadenDetails
    Inherits System.Windows.Forms.Form
    Public Property SchadenID As Long
    Public Property FahrzeugID As Long
    Public Property bUpdate As Boolean
End Class
