' Runs licence registration for the program. On load it reads the stored licence state to decide
' which buttons are enabled and what text to show. Start gathers a hardware signature on a
' background thread. That signature is kept in hwInfo and sent to the registration server on
' another thread, and the returned key is stored through RegKey and the registry. HardwareNotifier
' and ServerNotification wrap this form's result handlers, and the helper objects are given the
' form instance. Online registration opens a browser page and starts a 30-second timer that
' re-queries the edition.
Imports DalroVan.UserRegistration
Imports System.IO


Public Class frmRegistration
  ''' <summary>
  ''' Starts as a new default HWInfo in the constructor and is replaced in HWInfoRetreived, so
  ''' CheckEdition and Ti1_Tick send the default instance until hardware has been retrieved.
  ''' </summary>
  Private hwInfo As DataStructures.HWInfo
  Public HardwareNotifier As Notify
  Public ServerNotification As NotifyServer

  Public Delegate Sub Notify(s As DataStructures.HWInfo)
  Public Delegate Sub NotifyServer(registrationKey As String)
  Public RegKeyEdition As NotifyServer

  Public Sub New()
    Try

      ' Dieser Aufruf ist für den Designer erforderlich.
      InitializeComponent()
      HardwareNotifier = New Notify(AddressOf Me.HWInfoRetreived)
      ServerNotification = New NotifyServer(AddressOf Me.ReceivedRegistationKey)
      RegKeyEdition = New NotifyServer(AddressOf getRegKeyEdition)
      hwInfo = New DataStructures.HWInfo()

    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Shows the label text, two line feeds and the key, then re-enables online registration. The key
  ''' is written to RegKey for this run and to the registry value "Key" under "Settings" so it
  ''' persists.
  ''' </summary>
  Private Sub ReceivedRegistationKey(registrationKey As String)
    Dim Str = MyNSLabels.GetItem(296, cSettings.SprachID)
    richTextBoxSerialNumber.Text = Str & " " + vbLf + vbLf + registrationKey
    pictureBoxProgress2.Visible = False
    cmdOnlineRegistration.Enabled = True
    pictureBoxProgress2.Refresh()
    RegKey = registrationKey
    SaveSetting("Cars-Management", "Settings", "Key", registrationKey)
  End Sub


  ''' <summary>
  ''' Disables online registration and paints the spinner through Refresh and DoEvents before any
  ''' work starts.
  ''' </summary>
  Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
    pictureBoxProgress.Visible = True
    cmdOnlineRegistration.Enabled = False
    Me.Refresh()
    Application.DoEvents()


    richTextBoxHWKeys.Text = "Retreiving Hardware Info :"
    ' This local shadows the hwInfo field, and the field is only replaced later in
    ' HWInfoRetreived.
    Dim hwInfo As New UserRegistration.HardwareInfo()
    Dim th As New Threading.Thread(AddressOf hwInfo.getHardWareSignature)
    ' Hands the form to the helper before the thread starts, so it is set before
    ' getHardWareSignature runs.
    hwInfo.Hardwareinfo(Me)
    th.Start()
  End Sub


  ''' <summary>
  ''' Stores and displays the signature, then swaps the first spinner for the second and requests a
  ''' registration key with the stored info on a new thread.
  ''' </summary>
  Private Sub HWInfoRetreived(hwInfo As DataStructures.HWInfo)
    Me.hwInfo = hwInfo
    richTextBoxHWKeys.Text = Me.hwInfo.ToString
    pictureBoxProgress.Visible = False
    Me.Refresh()
    Application.DoEvents()
    Dim Str1 = MyNSLabels.GetItem(295, cSettings.SprachID)
    richTextBoxSerialNumber.Text = Str1 & " " + vbLf + vbLf
    pictureBoxProgress2.Visible = True
    pictureBoxProgress2.Refresh()


    Dim contact As New UserRegistration.clsContactRegistrationServer(Me.hwInfo, Me)
    Dim th As New Threading.Thread(AddressOf contact.GetRegistrationKey)
    th.Start()
  End Sub

  ''' <summary>
  ''' Ti1 is never disabled here, so after cmdOnlineRegistration_Click it fires every 30000 ms and
  ''' starts a new edition query thread each time.
  ''' </summary>
  Private Sub Ti1_Tick(sender As System.Object, e As System.EventArgs) Handles Ti1.Tick
    Application.DoEvents()
    Dim Str1 = MyNSLabels.GetItem(297, cSettings.SprachID)
    richTextBoxHWKeys.Text = Str1
    pictureBoxProgress2.Visible = True
    pictureBoxProgress2.Refresh()

    Dim contact As New UserRegistration.clsContactRegistrationServer(hwInfo, Me)

    Dim contactEdition As New UserRegistration.clsContactRegistrationServer(hwInfo, Me)
    Dim th As New Threading.Thread(AddressOf contactEdition.GetEdition)
    th.Start()

  End Sub


  Private Sub CheckEdition()
    Dim contact As New UserRegistration.clsContactRegistrationServer(hwInfo, Me)
    Dim contactEdition As New UserRegistration.clsContactRegistrationServer(hwInfo, Me)
    Dim th As New Threading.Thread(AddressOf contactEdition.GetEdition)
    th.Start()

  End Sub

  ''' <summary>
  ''' Both spinners load progress.gif from the startup folder, so a missing file makes
  ''' Image.FromFile throw before any state is set.
  ''' </summary>
  Private Sub frmRegistration_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    Dim picName As String = "progress.gif"
    Dim startLoc As String = Application.StartupPath

    Dim fullPath As String = Path.Combine(startLoc, picName)
    Dim MainCLS As New clsMain
    pictureBoxProgress.Image = Image.FromFile(fullPath)
    pictureBoxProgress2.Image = Image.FromFile(fullPath)


    richTextBoxHWKeys.WordWrap = False

    pictureBoxProgress.Visible = False
    pictureBoxProgress2.Visible = False
    ' A Zahlung of 0 is the case shown as "Noch nicht überwiesen" below, and only then is online
    ' registration enabled.
    If MainCLS.CheckLizenzEdition.Zahlung = 0 Then
      cmdOnlineRegistration.Enabled = True
    Else
      cmdOnlineRegistration.Enabled = False
    End If


    ' Example: Key "ABC", Edition "Pro" and Zahlung 0 disable Start and list the key, the edition
    ' and the not-yet-paid text. An empty Key or Edition enables Start, disables online
    ' registration and queries the edition.
    If MainCLS.CheckLizenzEdition.Key <> "" And MainCLS.CheckLizenzEdition.Edition <> "" Then
      cmdStart.Enabled = False
      Dim Str As String = "IHR REGISTRIERUNGSSCHLèSSEL:  " & MainCLS.CheckLizenzEdition.Key & vbCrLf & vbCrLf
      Str = Str & "Edition: " & MainCLS.CheckLizenzEdition.Edition & vbCrLf
      Str = Str & "Zahlung: " & IIf(MainCLS.CheckLizenzEdition.Zahlung = 0, "Noch nicht überwiesen", "Bezahlt") & vbCrLf & vbCrLf
      Str = Str & "Mit Click auf 'Edition online registrieren' können Sie die Edition bezahlen und freischalten."
      richTextBoxSerialNumber.Text = Str
    Else
      cmdStart.Enabled = True
      cmdOnlineRegistration.Enabled = False
      CheckEdition()
    End If

    Me.Text = MyNSLabels.GetItem(291, cSettings.SprachID)
    cmdStart.Text = MyNSLabels.GetItem(292, cSettings.SprachID)
    cmdOnlineRegistration.Text = MyNSLabels.GetItem(293, cSettings.SprachID)
    ' This replaces whatever text the earlier branches put into richTextBoxHWKeys.
    richTextBoxHWKeys.Text = MyNSLabels.GetItem(294, cSettings.SprachID)

    BTTIP.SetBalloonText(cmdDrucken, MyNSLabels.GetItem(468, cSettings.SprachID))
    BTTIP.SetBalloonText(cmdOnlineRegistration, MyNSLabels.GetItem(473, cSettings.SprachID))
    BTTIP.SetBalloonText(cmdStart, MyNSLabels.GetItem(474, cSettings.SprachID))
    BTTIP.SetBalloonText(cmdHelp, MyNSLabels.GetItem(476, cSettings.SprachID))
    BTTIP.Title = MyNSLabels.GetItem(469, cSettings.SprachID)

  End Sub

  ''' <summary>
  ''' Appends RegKey to the registration URL and turns on the 30-second edition polling.
  ''' </summary>
  Private Sub cmdOnlineRegistration_Click(sender As System.Object, e As System.EventArgs) Handles cmdOnlineRegistration.Click
    Application.DoEvents()
    Dim Str1 = MyNSLabels.GetItem(298, cSettings.SprachID)
    richTextBoxHWKeys.Text = Str1
    System.Diagnostics.Process.Start("http://www.registration-vendor.example/registration?key=" + Me.RegKey)
    Ti1.Interval = 30000
    Ti1.Enabled = True
  End Sub

  Private Sub llblRegistration_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    System.Diagnostics.Process.Start("http://www.registration-vendor.example/registration?key=" + Me.RegKey)
    Ti1.Interval = 30000
    Ti1.Enabled = True
  End Sub

  ''' <summary>
  ''' Holds no value of its own: it reads and writes modMain.MyRegKey, so the key is shared outside
  ''' this form.
  ''' </summary>
  Public Property RegKey As String
    Get
      Return modMain.MyRegKey
    End Get
    Set(value As String)
      modMain.MyRegKey = value
    End Set
  End Property

  Private Sub cmdHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdHelp.Click
    HTMLHelp_frm_ShowTopic(Me, "Lizenzierung.html")
  End Sub

  ''' <summary>
  ''' Stops with a message when the stored key is empty. Otherwise it opens the database in Access,
  ''' hides the navigation window and previews the report "Lizenzinfos" filtered to that key.
  ''' </summary>
  Private Sub cmdDrucken_Click(sender As Object, e As EventArgs) Handles cmdDrucken.Click
    Dim oApp As Microsoft.Office.Interop.Access.Application = New Microsoft.Office.Interop.Access.ApplicationClass
    Dim wrkPath As String, RegKey As String, Msg As String, Titel As String

    wrkPath = MainCLS.GetDBPfad
    RegKey = MainCLS.CheckLizenzEdition.Key

    If RegKey = "" Then
      Msg = MyNSLabels.GetItem(470, cSettings.SprachID)
      Titel = MyNSLabels.GetItem(220, cSettings.SprachID)
      MsgBox(Msg, MsgBoxStyle.Critical, Titel)
      Exit Sub
    End If

    oApp = New Microsoft.Office.Interop.Access.ApplicationClass
    With oApp
      .OpenCurrentDatabase(wrkPath, False)
      .DoCmd.NavigateTo("acNavigationCategoryObjectType")
      .DoCmd.RunCommand(Microsoft.Office.Interop.Access.AcCommand.acCmdWindowHide)
      .Visible = True
      ' Single quotes are doubled so the key stays one SQL string literal, for example O'X becomes
      ' 'O''X'.
      .DoCmd.OpenReport("Lizenzinfos", Microsoft.Office.Interop.Access.AcView.acViewPreview, WhereCondition:="Lizenzdaten.Key = '" & Replace(RegKey, "'", "''") & "'")
    End With
    oApp = Nothing
  End Sub

End Class
