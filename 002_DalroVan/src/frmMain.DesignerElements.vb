Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Designer Elements"
#End Region

End Class
