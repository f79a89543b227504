' Gives the main form a delegate type taking one registration key string.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub NotifyServer(ByVal registrationKey As String)

End Class
