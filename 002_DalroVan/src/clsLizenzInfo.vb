''' <summary>
''' Zahlung = 1 hides the trial notice, and a Testzeit of 0 or less ends the trial.
''' </summary>
Public Class clsLizenzInfo
    Public Property Zahlung As Integer
    Public Property Edition As String
    Public Property Testzeit As Integer
    Public Property Key As String
    Public Property RegDatum As String
End Class
