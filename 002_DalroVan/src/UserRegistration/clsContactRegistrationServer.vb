Imports DalroVan.UserRegistration.DataStructures
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Win32

Namespace UserRegistration
Public Class clsContactRegistrationServer
    ''' <summary>
    ''' Each constructor fills only one caller: the frmRegistration overload serves
    ''' GetRegistrationKey and GetEdition, and the frmMain overload serves GetEdition2. Using a
    ''' method whose caller is Nothing fails when it invokes the caller.
    ''' </summary>
    Private hardwareInfo As HWInfo
    Private caller As frmRegistration
    Private caller2 As frmMain

    Public Sub New(ByVal hardwareInfo As HWInfo, ByVal caller As frmRegistration)
        Me.hardwareInfo = hardwareInfo
        Me.caller = caller
    End Sub

    Public Sub New(ByVal hardwareInfo As HWInfo, ByVal caller2 As frmMain)
        Me.hardwareInfo = hardwareInfo
        Me.caller2 = caller2
    End Sub

    ''' <summary>
    ''' GetRegistrationKey sends the six hardware IDs to the key service and stores the first 16
    ''' characters of the reply in RegKey. It then passes that key to the registration form's
    ''' ServerNotification on the form's thread.
    ''' </summary>
    Public Sub GetRegistrationKey()

        Dim response As Net.WebResponse = Nothing
        Dim requestString As String = "https://www.licensing.example/service/GenerateKey.aspx?CPU="

        ' Each ID is URL-encoded so that characters such as "&" or spaces inside an ID cannot
        ' split or corrupt the query string.
        requestString &= Web.HttpUtility.UrlEncode(hardwareInfo.cpuID) & "&BIOS=" & Web.HttpUtility.UrlEncode(hardwareInfo.biosID) & "&MB=" & Web.HttpUtility.UrlEncode(hardwareInfo.baseID) & "&DISK=" & Web.HttpUtility.UrlEncode(hardwareInfo.diskID) & "&MAC=" & Web.HttpUtility.UrlEncode(hardwareInfo.macID) & "&VIDEO=" & Web.HttpUtility.UrlEncode(hardwareInfo.videoID)

        Try
            Dim request As Net.WebRequest = Net.WebRequest.Create(requestString)
            response = request.GetResponse()
        Catch ex As Exception
            ' If the request fails, RegKey keeps its old value and the form is not notified.
            MessageBox.Show("Failed to contact server" & vbNewLine & ex.Message)
            Exit Sub
        End Try

        Dim dataStream As IO.Stream = response.GetResponseStream()
        Dim reader As New IO.StreamReader(dataStream)

        Dim responseFromServer As String = reader.ReadToEnd()
        reader.Close()


        ' The reply is read outside the Try, so a reply shorter than 16 characters makes Substring
        ' throw to the caller of this method.
        Dim resultString As String = responseFromServer.Substring(0, 16)

        RegKey = resultString

        ' Control.Invoke runs the delegate on the thread that owns the form, so a background
        ' thread can safely update it.
        caller.Invoke(caller.ServerNotification, resultString)

    End Sub

    ''' <summary>
    ''' GetRegistration sends RegKey and the language ID but never reads the reply; only a failed
    ''' connection is reported.
    ''' </summary>
    Public Sub GetRegistration()

        Dim response As Net.WebResponse = Nothing
        Dim requestString As String = "https://www.licensing.example/service/Registration.aspx?key=" & RegKey & "&l=" & cSettings.SprachID

        Try
            Dim request As Net.WebRequest = Net.WebRequest.Create(requestString)
            response = request.GetResponse()

        Catch ex As Exception
            MessageBox.Show("Failed to contact server")

        End Try
    End Sub

    Public Sub GetEdition()

        Dim response As Net.WebResponse = Nothing
        Dim edition As String
        Dim requestString As String

        ' With no key in memory, the key is loaded from the stored application settings. If none
        ' is stored either, the method returns without contacting the server. The edition read
        ' here is replaced by the server's reply further on.
        If RegKey = "" Then
            edition = GetSetting("Cars-Management", "Settings", "Edition", "")
            RegKey = GetSetting("Cars-Management", "Settings", "Key", "")
            If RegKey = "" Then Exit Sub
        End If

        requestString = "https://www.licensing.example/service/GetRegKeyEdition.aspx?key=" & RegKey & "&l=" & cSettings.SprachID

        Try
            Dim request As Net.WebRequest = Net.WebRequest.Create(requestString)
            response = request.GetResponse()

        Catch ex As Exception
            MessageBox.Show("Failed to contact server")
            Exit Sub

        End Try

        Try
            Dim dataStream As IO.Stream = response.GetResponseStream()
            Dim reader As New IO.StreamReader(dataStream)

            Dim responseFromServer As String = reader.ReadToEnd
            reader.Close()

            ' A reply under 4 characters, such as "abc", is ignored and nothing is reported to the
            ' form.
            If responseFromServer.Length < 4 Then Exit Sub

            ' Substring from 0 over the full length keeps the whole reply as the edition.
            edition = responseFromServer.Substring(0, responseFromServer.Length)

            caller.Invoke(caller.RegKeyEdition, edition)

        Catch ex As Exception
            WriteGlobalLogText(ex.Message)
            MessageBox.Show("Failed to retrive reg-data")
        End Try
    End Sub

    ''' <summary>
    ''' GetEdition2 follows the same key lookup and length rule as GetEdition, but it sends no
    ''' language ID and reports to frmMain through caller2. Its reply reading is not wrapped in a
    ''' Try.
    ''' </summary>
    Public Sub GetEdition2()

        Dim response As Net.WebResponse = Nothing
        Dim edition As String
        Dim requestString As String

        If RegKey = "" Then
            edition = GetSetting("Cars-Management", "Settings", "Edition", "")
            RegKey = GetSetting("Cars-Management", "Settings", "Key", "")
            If RegKey = "" Then Exit Sub
        End If

        requestString = "https://www.licensing.example/service/GetRegKeyEdition.aspx?key=" & RegKey

        Try
            Dim request As Net.WebRequest = Net.WebRequest.Create(requestString)
            response = request.GetResponse()

        Catch ex As Exception
            MessageBox.Show("Failed to contact server")
            Exit Sub

        End Try

        Dim dataStream As IO.Stream = response.GetResponseStream()
        Dim reader As New IO.StreamReader(dataStream)

        Dim responseFromServer As String = reader.ReadToEnd
        reader.Close()

        If responseFromServer.Length < 4 Then Exit Sub

        edition = responseFromServer.Substring(0, responseFromServer.Length)

        caller2.Invoke(caller2.RegKeyEdition, edition)

    End Sub

    ''' <summary>
    ''' GetDefaultBrowserExe writes an empty fake.html in the ApplicationData folder and asks the
    ''' shell which program opens it. It deletes the file and returns that program's path, or an
    ''' empty string if the shell finds none.
    ''' </summary>
    Private Function GetDefaultBrowserExe() As String
        Dim Fake As String
        ' FindExecutableW writes the program's path into this 260-character buffer.
        Dim Browser As New StringBuilder(260)
        Dim WorkView As frmRegistration

        Fake = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "fake.html")
        IO.File.WriteAllText(Fake, "")

        ' This assigns the default frmRegistration instance, not the caller field, so the text is
        ' set on that instance.
        WorkView = frmRegistration

        WorkView.richTextBoxHWKeys.Text = "Software online lizenzieren:"

        Call FindExecutableW(Fake, Nothing, Browser)

        If IO.File.Exists(Fake) Then IO.File.Delete(Fake)

        Return Browser.ToString
    End Function

    <DllImport("shell32.dll", EntryPoint:="FindExecutableW", CharSet:=CharSet.Unicode)>
    Private Shared Function FindExecutableW(
    <[In]()> <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFile As String,
    <[In]()> <MarshalAs(UnmanagedType.LPTStr)> ByVal lpDirectory As String,
    <MarshalAs(UnmanagedType.LPWStr)> lpResult As StringBuilder) As IntPtr
    End Function


    ''' <summary>
    ''' The backing MyRegKey is not a field of this class, so every instance reads and writes the
    ''' same key that GetRegistrationKey sets.
    ''' </summary>
    Public Property RegKey() As String
        Get
            Return MyRegKey
        End Get
        Set(value As String)
            MyRegKey = value
        End Set
    End Property

End Class
End Namespace
