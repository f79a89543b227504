Imports System.IO
Imports System.Net.NetworkInformation
Imports DalroVan.UserRegistration.DataStructures

Namespace UserRegistration
    ''' <summary>
    ''' Collects this machine's identifiers into an HWInfo and hands it to frmRegistration through its
    ''' HardwareNotifier. frmRegistration sets the caller with Hardwareinfo, then runs
    ''' getHardWareSignature on its own thread.
    ''' </summary>
    Public Class HardwareInfo
        Private caller As frmRegistration

        Public Sub Hardwareinfo(ByVal caller As frmRegistration)
            Me.caller = caller
        End Sub

        Public Sub getHardWareSignature()
            Dim hw As New HWInfo()
            hw.cpuID = ReadLine("/proc/cpuinfo", "model name") & " (" & Environment.ProcessorCount & ")"
            hw.biosID = ReadId("bios_vendor") & " " & ReadId("bios_version")
            hw.baseID = ReadId("board_vendor") & " " & ReadId("board_name")
            hw.diskID = ReadId("product_uuid")
            If hw.diskID = "" AndAlso File.Exists("/etc/machine-id") Then hw.diskID = File.ReadAllText("/etc/machine-id").Trim()
            hw.macID = ""
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso nic.GetPhysicalAddress().GetAddressBytes().Length > 0 Then
                    hw.macID = nic.GetPhysicalAddress().ToString()
                    Exit For
                End If
            Next
            hw.videoID = Screen.PrimaryScreen.Bounds.Width & "x" & Screen.PrimaryScreen.Bounds.Height & "x" & Screen.PrimaryScreen.BitsPerPixel
            caller.Invoke(caller.HardwareNotifier, hw)
        End Sub

        ' One value of the machine's DMI data (/sys/class/dmi/id), "" where the system doesn't offer it.
        Private Function ReadId(ByVal name As String) As String
            Try
                Return File.ReadAllText("/sys/class/dmi/id/" & name).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ' The value of the first "key : value" line with that key, "" where there is none.
        Private Function ReadLine(ByVal file As String, ByVal key As String) As String
            If Not IO.File.Exists(file) Then Return ""
            For Each line As String In IO.File.ReadAllLines(file)
                If line.StartsWith(key) AndAlso line.Contains(":") Then Return line.Substring(line.IndexOf(":") + 1).Trim()
            Next
            Return ""
        End Function
    End Class
End Namespace
