Imports DalroVan

''' <summary>
''' Registration: the hardware information reaches frmRegistration, the unreachable licence server leaves
''' nothing registered, and the licence report shows the row of the stored key only.
''' </summary>
Public Class RegistrationTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh database behind
    ''' modMain.Conn. cSettings is shared, so it is only set when no earlier test has set it.
    ''' </summary>
    Public Sub New()
        TestDb.Create()
        If modMain.cSettings Is Nothing Then modMain.cSettings = New clsSettings.Settings With {.SprachID = 1}
    End Sub

    ' The first open form that fits, waiting up to ten seconds while the test thread pumps messages.
    Private Shared Function WaitForForm(ByVal fits As Func(Of Form, Boolean)) As Form
        ' Polls for ten seconds. DoEvents lets the test thread process its queued messages so that
        ' forms it shows appear in Application.OpenForms.
        Dim until As Date = Now.AddSeconds(10)
        Do While Now < until
            Application.DoEvents()
            For Each f As Form In Application.OpenForms
                If fits(f) Then Return f
            Next
            Threading.Thread.Sleep(50)
        Loop
        ' Returns Nothing on timeout, and the callers assert on the result.
        Return Nothing
    End Function

    <Fact>
    Public Sub HardwareInfoFillsTheFormAndTheUnreachableServerStoresNoKey()
        ' Stores an empty key first, so the last assertion shows that the failed server contact
        ' wrote none.
        SaveSetting("Cars-Management", "Settings", "Key", "")
        Dim frm As New frmRegistration
        ' Reading Handle creates the form's window without showing it.
        Dim handle As IntPtr = frm.Handle
        Dim hw As New UserRegistration.HardwareInfo()
        hw.Hardwareinfo(frm)
        hw.getHardWareSignature()
        Assert.Matches("CPU: \S", frm.richTextBoxHWKeys.Text)
        Assert.Contains("MAC: ", frm.richTextBoxHWKeys.Text)
        Dim box As Form = WaitForForm(Function(f) f.GetType().Name = "MessageBoxForm")
        Assert.NotNull(box)
        ' The message text is searched in the control texts, the caption and the private
        ' msgbox_text field, so that it is found wherever the box keeps it.
        Assert.Contains("Failed to contact server", String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & box.Text & GetText(box))
        ' Invoke runs Close on the thread that owns the box.
        box.Invoke(New MethodInvoker(AddressOf box.Close))
        Assert.Equal("", GetSetting("Cars-Management", "Settings", "Key", ""))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LicenceReportShowsTheRowOfTheStoredKeyOnly()
        Dim file As String = TestDb.Create()
        TestDb.Scalar(file, "Insert Into Lizenzdaten ([Key], [Anz], Edition, Zahlung, [Datum]) Values ('K-1', 3, 'Standard', 'Nein', '01.01.2026'), ('K-2', 9, 'Full', 'Ja', '02.01.2026')")
        SaveSetting("Cars-Management", "Settings", "Key", "K-1")
        Dim frm As New frmRegistration
        ' The click handler is non-public, so it is called through reflection with the button as
        ' sender.
        GetType(frmRegistration).GetMethod("cmdDrucken_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.cmdDrucken, EventArgs.Empty})
        Dim report As Form = WaitForForm(Function(f) f.Text = "Lizenzinfos")
        Dim rows As DataTable = CType(report.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
        ' Of the two inserted rows, only the one whose Key equals the stored setting is expected.
        Assert.Equal({"K-1"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Key"))).ToArray())
        report.Close()
        ' Resets the key so that later tests start unregistered.
        SaveSetting("Cars-Management", "Settings", "Key", "")
        frm.Dispose()
    End Sub

    Private Shared Function GetText(ByVal box As Form) As String
        ' Returns an empty string when the box type has no such field.
        Dim f As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(f Is Nothing, "", CStr(f.GetValue(box)))
    End Function
End Class
