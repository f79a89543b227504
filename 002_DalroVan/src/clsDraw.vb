''' <summary>
''' Declares no members, so an instance carries no data or behaviour.
''' </summary>
Public Class clsDraw
End Class
