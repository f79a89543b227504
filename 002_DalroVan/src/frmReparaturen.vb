Public Class frmReparaturen
    Inherits System.Windows.Forms.Form
    Public Property ReparaturID As Long
    Public Property FahrzeugID As Long
    Public Property bUpdate As Boolean
End Class
