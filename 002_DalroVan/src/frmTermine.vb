Public Class frmTermine
    Inherits System.Windows.Forms.Form
    Public Property TerminID As Long
    Public Property FahrzeugID As Long
    Public Property IfLoadSelectedAppointment As Boolean
    Public Property bUpdate As Boolean
    Public Property Sprache As Integer
    Friend WithEvents cmbTerminart As New ComboBox
End Class
