Public Class frmÜbrigeKostenDetails
    Inherits System.Windows.Forms.Form
    Public Property ÜbrigeKostenID As Long
    Public Property FahrzeugID As Long
    Public Property Kennzeichen As String
    Public Property bUpdate As Boolean
End Class
