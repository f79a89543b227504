Namespace UserRegistration.DataStructures
    ''' <summary>
    ''' The hardware identifiers that the registration server's key is made from.
    ''' </summary>
    Public Class HWInfo
        Public cpuID As String
        Public biosID As String
        Public baseID As String
        Public diskID As String
        Public macID As String
        Public videoID As String

        Public Overrides Function ToString() As String
            Return "CPU: " & cpuID & vbLf & "BIOS: " & biosID & vbLf & "Mainboard: " & baseID & vbLf & _
                   "Disk: " & diskID & vbLf & "MAC: " & macID & vbLf & "Video: " & videoID
        End Function
    End Class
End Namespace
