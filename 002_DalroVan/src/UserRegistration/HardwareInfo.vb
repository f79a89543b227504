Namespace UserRegistration
    Public Class HardwareInfo
        Public Sub Hardwareinfo(ByVal caller As frmRegistration)
        End Sub
        Public Sub getHardWareSignature()
        End Sub
    End Class
End Namespace
