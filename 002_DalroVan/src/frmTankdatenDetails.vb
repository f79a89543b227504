Public Class frmTankdatenDetails
    Inherits System.Windows.Forms.Form
    Public Property TankenID As Long
    Public Property FahrzeugID As Long
    Public Property Kennzeichen As String
    Public Property bUpdate As Boolean
End Class
