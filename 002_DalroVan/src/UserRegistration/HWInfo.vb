Namespace UserRegistration.DataStructures
    Public Class HWInfo
        Public cpuID As String
        Public biosID As String
        Public baseID As String
        Public diskID As String
        Public macID As String
        Public videoID As String
    End Class
End Namespace
