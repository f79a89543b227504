' Edits one row of the Kontakte table that belongs to a FahrzeugID, together with its picture and
' its list of files in the Dokumente table. On load the combo lists are filled, CheckRecord finds
' or creates the row and fills the fields, LoadDokumente lists the files stored under
' OpenKontaktID, and CheckEdition may lock the documents tab or the save button. Load reads the
' public properties OpenKontaktID and NewFlag, so they take effect only when set before the form
' loads. Saving updates the row, or for a new contact inserts it and switches the dialog to
' editing it. User text placed in the built SQL strings passes through SqlText.
Imports Scripting

Public Class frmKontakt
  ''' <summary>
  ''' Backing fields of the public properties at the end of the class.
  ''' </summary>
  Dim MyKontaktBild As String
  ''' <summary>
  ''' 0 means no row is open yet; files added in that state are stored under KontaktID 0 until the
  ''' first save moves them.
  ''' </summary>
  Dim MyOpenKontaktID As Long
  Dim MyNewFlag As Boolean
  Dim MyDocID As Integer

  Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
    Me.Close()

  End Sub

  Private Sub frmKontakt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    MainCLS.LoadGruppen(cmbGruppe)
    MainCLS.LoadLänder(cmbLand)
    ' CheckRecord must run before LoadDokumente, because it may adopt the ID of the row found for
    ' FahrzeugID, and LoadDokumente lists by that ID.
    Call Me.CheckRecord()
    Call Me.LoadDokumente()
    Call CheckEdition()
    ' The caption is chosen once here; it is not changed when a first save turns NewFlag to False.
    If NewFlag = False Then
      cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
    Else
      cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
    End If
    'Labels / Button / BTT
    Me.Text = MyNSLabels.GetItem(275, cSettings.SprachID)
    lblGruppe.Text = MyNSLabels.GetItem(84, cSettings.SprachID)
    lblFirma.Text = MyNSLabels.GetItem(85, cSettings.SprachID)
    lblAnrede.Text = MyNSLabels.GetItem(86, cSettings.SprachID)
    lblVorname.Text = MyNSLabels.GetItem(88, cSettings.SprachID)
    lblNachname.Text = MyNSLabels.GetItem(276, cSettings.SprachID)
    lblStrasse.Text = MyNSLabels.GetItem(89, cSettings.SprachID)
    lblPLZ.Text = MyNSLabels.GetItem(90, cSettings.SprachID)
    lblOrt.Text = MyNSLabels.GetItem(81, cSettings.SprachID)
    lblAdresszusatz.Text = MyNSLabels.GetItem(277, cSettings.SprachID)
    lblLand.Text = MyNSLabels.GetItem(92, cSettings.SprachID)
    lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)
    lblGeburtsdatum.Text = MyNSLabels.GetItem(278, cSettings.SprachID)
    lblBild1.Text = MyNSLabels.GetItem(279, cSettings.SprachID)
    BTT.Title = MyNSLabels.GetItem(220, cSettings.SprachID)
    BTT.SetBalloonText(cmdSaveImage, MyNSLabels.GetItem(280, cSettings.SprachID))
    BTT.SetBalloonText(cmdDeleteImage, MyNSLabels.GetItem(281, cSettings.SprachID))
    BTT.SetBalloonText(cmdOpenOutlookMail, MyNSLabels.GetItem(282, cSettings.SprachID))
    BTT.SetBalloonText(cmdOpenWeb, MyNSLabels.GetItem(283, cSettings.SprachID))
    BTT.SetBalloonText(cmdAddDokument, MyNSLabels.GetItem(137, cSettings.SprachID))
    BTT.SetBalloonText(cmdShowPath, MyNSLabels.GetItem(140, cSettings.SprachID))
    TabPage1.Text = MyNSLabels.GetItem(284, cSettings.SprachID)
    TabPage2.Text = MyNSLabels.GetItem(47, cSettings.SprachID)
    TabPage3.Text = MyNSLabels.GetItem(285, cSettings.SprachID)
    lblTel1.Text = MyNSLabels.GetItem(94, cSettings.SprachID)
    lblTel2.Text = MyNSLabels.GetItem(95, cSettings.SprachID)
    lblFreifeld.Text = MyNSLabels.GetItem(93, cSettings.SprachID)
    lvKontaktDokumente.Columns(1).Text = MyNSLabels.GetItem(47, cSettings.SprachID)
    cmdSchliessen.Text = MyNSLabels.GetItem(12, cSettings.SprachID)
    ' CheckURL below enables the button again when the loaded homepage passes its checks.
    If txtHomepage.Text = "" Then
      cmdOpenWeb.Enabled = False
    End If
    ' A stored homepage that fails the check is reported and cleared already while loading.
    Call CheckURL()
  End Sub

  ''' <summary>
  ''' With Zahlung = 1 the editions Standard and Professional lose TabPage2, while Enterprise, Full
  ''' and any other value change nothing; without it, saving is disabled once Testzeit is 0 or less.
  ''' </summary>
  Private Sub CheckEdition()
    Dim mycls As New clsMain
    With mycls
      If .CheckLizenzEdition.Zahlung = 1 Then
        Select Case .CheckLizenzEdition.Edition
          Case "Standard" : TabPage2.Enabled = False
          Case "Professional" : TabPage2.Enabled = False
          Case "Enterprise"
          Case "Full"
        End Select
      Else
        If .CheckLizenzEdition.Testzeit <= 0 Then cmdSpeichern.Enabled = False
      End If
    End With
  End Sub

  ''' <summary>
  ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
  ''' becomes O''Neil.
  ''' </summary>
  Private Function SqlText(ByVal value As String) As String
    Return Replace(value, "'", "''")
  End Function

  ''' <summary>
  ''' Shows a chosen picture and writes its path to Bild of the open row. KontaktBild also feeds the
  ''' Insert in cmdSpeichern_Click, so a picture chosen before a new contact's first save is kept
  ''' with it.
  ''' </summary>
  Private Sub cmdSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveImage.Click
    Dim myFSO As New FileSystemObject
    Dim myPath As String
    Dim mySQL As String
    Dim myData As String
    Dim myArray
    Dim myFile As String

    ' The picture box is emptied before the dialog opens, so cancelling leaves it empty.
    PicPerson.Image = Nothing
    ' A cancelled dialog keeps the last file's name, which is not taken again.
    If dlgFileOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
    myData = dlgFileOpen.FileName
    If myData <> "" Then
      If myFSO.FileExists(myData) = True Then
        ' Splitting at both separators leaves the file name last, e.g. C:\Bilder\anna.jpg gives
        ' anna.jpg.
        myArray = myData.Split("\"c, "/"c)
        myFile = myArray(UBound(myArray))
        myPath = Application.StartupPath
        If myPath.EndsWith(IO.Path.DirectorySeparatorChar) = False Then myPath &= IO.Path.DirectorySeparatorChar
        ' The picture is stored under its own name in the startup folder; a file of that name
        ' already there is shown and stored as it is, without passing the chosen one through
        ' resize_image.
        If myFSO.FileExists(myPath & myFile) = False Then
          resize_image(myData, myPath & myFile)
          If myData <> myPath & myFile Then
            If myPath.EndsWith(IO.Path.DirectorySeparatorChar) = False Then myPath &= IO.Path.DirectorySeparatorChar
          End If
        End If
        PicPerson.Image = Nothing
        PicPerson.Image = Image.FromFile(myPath & myFile)
        KontaktBild = myPath & myFile
        mySQL = "Update kontakte Set Bild = '" & SqlText(myPath & myFile) & "' Where ID = " & OpenKontaktID
        Conn.Execute(mySQL)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Only the stored reference and the shown picture are cleared; the file itself stays on disk.
  ''' Without an open row only KontaktBild is emptied, so the later Insert stores an empty Bild.
  ''' </summary>
  Private Sub cmdDeleteImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteImage.Click
    KontaktBild = ""
    PicPerson.Image = Nothing
    If OpenKontaktID <> 0 Then
      Dim mySQL As String
      mySQL = "Update Kontakte Set Bild = '' Where ID = " & OpenKontaktID
      Conn.Execute(mySQL)
    End If
  End Sub

  ''' <summary>
  ''' Decides which Kontakte row the dialog edits and fills the fields from it, or blanks them for a
  ''' new contact.
  ''' </summary>
  Sub CheckRecord()
    Dim mySQL As String
    Dim myRS As New ADODB.Recordset
    Dim myData As String
    Dim frmMain As frmMain = My.Forms.frmMain

    ' With no open ID, the contact is looked up by FahrzeugID. When editing, a row holding only
    ' FahrzeugID is inserted when none exists yet; a new contact gets its row when it is saved.
    If OpenKontaktID = 0 Then

      mySQL = "Select * From Kontakte Where FahrzeugID = " & FahrzeugID
      myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
      If myRS.EOF = True And NewFlag = False Then
        mySQL = "Insert into Kontakte (FahrzeugID) Values (" & FahrzeugID & ")"
        Conn.Execute(mySQL)
      End If
      myRS.Close()
      myRS = Nothing

      ' When several rows share the FahrzeugID, the first one this query returns is adopted.
      If NewFlag = False Then
        mySQL = "Select ID From Kontakte Where FahrzeugID = " & FahrzeugID
        myRS = New ADODB.Recordset
        myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If myRS.EOF = False Then OpenKontaktID = myRS("ID").Value
        myRS.Close()
        myRS = Nothing
      End If

      ' Blanks the fields, so a new contact starts empty; a row adopted above overwrites them in
      ' the next block.
      chkAktiv.Checked = False
      txtFirma.Text = ""
      cmbAnrede.Text = ""
      txtVorname.Text = ""
      txtNachname.Text = ""
      txtStrasse.Text = ""
      txtPLZ.Text = ""
      txtOrt.Text = ""
      txtAdresszusatz.Text = ""
      cmbLand.Text = ""
      txtBemerkungen.Text = ""
      txtTel1.Text = ""
      txtTel2.Text = ""
      txtFreifeld.Text = ""
      txtMail.Text = ""
      txtHomepage.Text = ""
      PicPerson.Image = Nothing
      KontaktBild = ""
    End If
    ' The row of the open ID, also of the one adopted above, fills the fields.
    If OpenKontaktID <> 0 Then
      mySQL = "Select * From Kontakte Where ID = " & OpenKontaktID
      myRS = New ADODB.Recordset
      myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
      If myRS.EOF = False Then
        cmbGruppe.Text = myRS("Gruppe").Value.ToString
        ' A null Aktiv becomes 0 and leaves the box unchecked.
        chkAktiv.Checked = IIf(myRS("Aktiv").Value Is System.DBNull.Value, 0, myRS("Aktiv").Value)
        txtFirma.Text = myRS("Firma").Value.ToString
        cmbAnrede.Text = myRS("Anrede").Value.ToString
        txtVorname.Text = myRS("Vorname").Value.ToString
        txtNachname.Text = myRS("Nachname").Value.ToString
        txtStrasse.Text = myRS("Strasse").Value.ToString
        txtPLZ.Text = myRS("PLZ").Value.ToString
        txtOrt.Text = myRS("Ort").Value.ToString
        txtAdresszusatz.Text = myRS("Zusatz").Value.ToString
        cmbLand.Text = myRS("Land").Value.ToString
        txtBemerkungen.Text = myRS("Bemerkungen").Value.ToString
        txtTel1.Text = myRS("Tel1").Value.ToString
        txtTel2.Text = myRS("Tel2").Value.ToString
        txtFreifeld.Text = myRS("Freifeld").Value.ToString
        txtMail.Text = myRS("Mail").Value.ToString
        txtHomepage.Text = myRS("Homepage").Value.ToString
        ' A null Bild is treated as no picture.
        myData = IIf(myRS("Bild").Value Is System.DBNull.Value, "", myRS("Bild").Value)
        ' A stored picture file that no longer exists is shown as no picture.
        If myData <> "" AndAlso IO.File.Exists(myData) Then
          PicPerson.Image = Nothing
          PicPerson.Image = Image.FromFile(myData)
          KontaktBild = myData
        Else
          PicPerson.Image = Nothing
        End If
      End If
      myRS.Close()
    End If
  End Sub

  Private Sub txtMail_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMail.Leave
    ' The two mail checks run independently and leave the text unchanged. The address is
    ' optional, so an empty field is not checked.
    If txtMail.Text = "" Then Exit Sub
    If txtMail.Text.Contains(" ") = True Then
      Dim myPrompt As String = MyNSLabels.GetItem(287, cSettings.SprachID)
      Dim myTitle As String = MyNSLabels.GetItem(190, cSettings.SprachID)
      MsgBox(myPrompt, MsgBoxStyle.Critical, myTitle)
    End If
    ' Both checks can fire in turn, e.g. "anna mail" shows the space message and then the one with
    ' the sample address.
    If txtMail.Text.Contains("@") = False Then
      Dim myPrompt As String = MyNSLabels.GetItem(288, cSettings.SprachID)
      Dim myTitle As String = MyNSLabels.GetItem(190, cSettings.SprachID)
      MsgBox(myPrompt & vbNewLine & "beispiel@domain.example", MsgBoxStyle.Critical, myTitle)
    End If
  End Sub

  ''' <summary>
  ''' Writes the fields either as an Update of the open row or as an Insert of a new one; any
  ''' failure lands in the Catch below.
  ''' </summary>
  Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
    Dim mySQL As String
    Dim frmMain As frmMain = My.Forms.frmMain
    Try
      If Me.NewFlag = False Then
        mySQL = "Update Kontakte Set Gruppe = '" & SqlText(cmbGruppe.Text) & "', Firma = '" & SqlText(txtFirma.Text) & "', Anrede = '" & SqlText(cmbAnrede.Text) & "' "
        mySQL &= ", Vorname = '" & SqlText(txtVorname.Text) & "', Nachname = '" & SqlText(txtNachname.Text) & "', Strasse = '" & SqlText(txtStrasse.Text) & "'"
        ' PLZ is stored as a number: empty gives 0 and "8001" gives 8001, while text such as
        ' "D-80331" makes CLng throw, so nothing is written and the error message shows.
        mySQL &= ", PLZ = " & If(txtPLZ.Text = "", 0L, CLng(txtPLZ.Text)) & ", Ort = '" & SqlText(txtOrt.Text) & "', Zusatz = '" & SqlText(txtAdresszusatz.Text) & "', Land = '" & SqlText(cmbLand.Text) & "'"
        mySQL &= ", Bemerkungen = '" & SqlText(txtBemerkungen.Text) & "', Tel1 = '" & SqlText(txtTel1.Text) & "', Tel2 = '" & SqlText(txtTel2.Text) & "'"
        mySQL &= ", Freifeld = '" & SqlText(txtFreifeld.Text) & "', Mail = '" & SqlText(txtMail.Text) & "', Homepage = '" & SqlText(txtHomepage.Text) & "' "
        ' The Boolean is placed into the statement as its text, True or False.
        mySQL &= ", Aktiv = " & chkAktiv.Checked & " "
        mySQL &= "Where ID = " & OpenKontaktID
        Conn.Execute(mySQL)
        Dim myPrompt As String = MyNSLabels.GetItem(472, cSettings.SprachID)
        Dim myTitle As String = MyNSLabels.GetItem(220, cSettings.SprachID)
        MsgBox(myPrompt, MsgBoxStyle.Information, myTitle)
      Else
        mySQL = "Insert Into Kontakte (Gruppe, Firma, Anrede, Vorname, Nachname, Strasse, PLZ, Ort, Zusatz, Land, Bemerkungen, Tel1, Tel2"
        mySQL &= ", Freifeld, Mail, Homepage, Aktiv, Bild, FahrzeugID) Values ('" & SqlText(cmbGruppe.Text) & "', '" & SqlText(txtFirma.Text) & "', '" & SqlText(cmbAnrede.Text) & "' "
        mySQL &= ", '" & SqlText(txtVorname.Text) & "', '" & SqlText(txtNachname.Text) & "', '" & SqlText(txtStrasse.Text) & "', " & If(txtPLZ.Text = "", 0L, CLng(txtPLZ.Text)) & " "
        mySQL &= ", '" & SqlText(txtOrt.Text) & "', '" & SqlText(txtAdresszusatz.Text) & "', '" & SqlText(cmbLand.Text) & "', '" & SqlText(txtBemerkungen.Text) & "' "
        mySQL &= ", '" & SqlText(txtTel1.Text) & "', '" & SqlText(txtTel2.Text) & "', '" & SqlText(txtFreifeld.Text) & "', '" & SqlText(txtMail.Text) & "', '" & SqlText(txtHomepage.Text) & "' "
        ' Aktiv is written as -1 or 0, and the new row takes the FahrzeugID the dialog was opened
        ' for.
        mySQL &= ", " & IIf(chkAktiv.Checked = False, 0, -1) & ", '" & SqlText(KontaktBild) & "', " & FahrzeugID & ") "
        Conn.Execute(mySQL)
        ' From here on the dialog edits the new row. The documents added before it existed were
        ' stored under ID 0, as this dialog lists them; they now go to it.
        OpenKontaktID = NeueID("Kontakte")
        NewFlag = False
        ' Moves every row with KontaktID 0, not only those added in this dialog; the ID goes in as
        ' a parameter rather than being joined into the text.
        Dim cmd As ADODB.Command = NeuerBefehl("Update Dokumente Set KontaktID = ? Where KontaktID = 0")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, OpenKontaktID)
        cmd.Execute()
        Dim myPrompt As String = MyNSLabels.GetItem(472, cSettings.SprachID)
        Dim myTitle As String = MyNSLabels.GetItem(220, cSettings.SprachID)
        MsgBox(myPrompt, MsgBoxStyle.Information, myTitle)
      End If
      ' The list on the main form is refreshed after either branch, but not when a step above
      ' threw.
      MainCLS.UpdateKontakte(frmMain.lvKontakte)

    Catch ex As Exception
      Dim myPrompt As String = MyNSLabels.GetItem(289, cSettings.SprachID)
      Dim myTitle As String = MyNSLabels.GetItem(190, cSettings.SprachID)
      MsgBox(myPrompt & vbNewLine & ex.Message, MsgBoxStyle.Critical, myTitle)
    End Try
  End Sub

  ''' <summary>
  ''' Adds a reference to a file: its name and folder are stored, and the file itself stays where it
  ''' is.
  ''' </summary>
  Private Sub cmdAddDokument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddDokument.Click
    Dim mySQL As String
    Dim myRS As ADODB.Recordset
    Dim myPath As String
    Dim myArray
    Dim myData As String
    Dim myFSO As New FileSystemObject
    Dim Datei As String
    Dim Dateityp As String

    ' A cancelled dialog keeps the last file's name, which is not added again.
    If dlgFileOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
    Datei = dlgFileOpen.FileName
    If myFSO.FileExists(Datei) = True Then

      myArray = Datei.Split("\"c, "/"c)
      myData = myArray(UBound(myArray))
      ' The folder is kept without its trailing separator, e.g. C:\Docs\Plan.pdf gives C:\Docs and
      ' Plan.pdf; cmdDokumentOpen_Click adds the separator back.
      myPath = Datei.Substring(0, Datei.LastIndexOfAny({"\"c, "/"c}))

      ' The text after the last dot, in lower case; a name without a dot yields the whole name,
      ' e.g. Bericht gives bericht and so the unknown icon.
      Dim extension As String = LCase(myData.Substring(myData.LastIndexOf(".") + 1))
      ' Same icon mapping as in LoadDokumente; both lists must be changed together.
      Select Case extension
        Case "docx", "doc", "docm", "dotx", "dot", "dotm"
          'word
          Dateityp = "word.gif"
        Case "xls", "xlsx", "xlsm"
          ' excel
          Dateityp = "Excel.gif"
        Case "pptx", "pptm", "ppt", "potx", "potm", "pot", "ppsx", "ppsm", "pps"
          'PowerPoint
          Dateityp = "PowerPoint.gif"
        Case "pdf"
          'pdf
          Dateityp = "pdf.gif"
        Case "pub"
          'publisher
          Dateityp = "Publisher.gif"
        Case Else
          'Unbekannt
          Dateityp = "Unbekannt.jpg"
      End Select

      If Datei <> "" Then

        lstviewItem = New ListViewItem
        ' Every item adds its own copy of the icon, so the image list grows by one entry per
        ' listed file.
        lstviewItemImageList.ImageSize = New Size(20, 24)

        lvKontaktDokumente.SmallImageList = lstviewItemImageList
        lvKontaktDokumente.Alignment = ListViewAlignment.Left

        ' The icon path is built with backslashes and then turned into the platform separator.
        lstviewItem.ImageIndex = lstviewItemImageList.Images.Add(Image.FromFile((Application.StartupPath & "\DateiImg\" & Dateityp).Replace("\"c, IO.Path.DirectorySeparatorChar)), Color.Transparent)
        lstviewItem.SubItems.Add(myData)
        ' Tag becomes "KontaktID;DocumentID", e.g. "12;57", once the ID is appended below;
        ' cmdShowPath and cmdDokumentOpen read the second part.
        lstviewItem.Tag = OpenKontaktID
        lvKontaktDokumente.Items.Add(lstviewItem)

      End If
      mySQL = "Insert into Dokumente (KontaktID, Dokument, Pfad, Datum, Zeit) Values (" & OpenKontaktID & ", '" & SqlText(myData) & "', '" & SqlText(myPath) & "', "
      ' Date and time are stored as text in the forms dd.MM.yyyy and HH:mm.
      mySQL &= "'" & Date.Now.ToString("dd.MM.yyyy") & "', '" & Date.Now.ToString("HH:mm") & "')"
      Conn.Execute(mySQL)
      ' The new document's ID is taken as the highest ID in the table, read right after the
      ' insert.
      mySQL = "Select Max(ID) As Id From Dokumente"
      myRS = New ADODB.Recordset
      myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
      If myRS.EOF = False Then
        DocID = myRS("ID").Value
      End If
      myRS.Close()
      lstviewItem.Tag &= ";" & DocID
    End If
  End Sub

  ''' <summary>
  ''' Rebuilds the list from the rows under OpenKontaktID; with 0 it shows the files added before a
  ''' new contact was saved.
  ''' </summary>
  Private Sub LoadDokumente()
    Dim mySQL As String
    Dim myRS As ADODB.Recordset
    Dim Datei As String
    Dim Dateityp As String

    lvKontaktDokumente.Items.Clear()
    mySQL = "Select * From Dokumente Where KontaktID = " & OpenKontaktID
    myRS = New ADODB.Recordset
    myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
    Do While myRS.EOF = False
      Datei = myRS("Dokument").Value

      Dim extension As String = LCase(Datei.Substring(Datei.LastIndexOf(".") + 1))
      Select Case extension
        Case "docx", "doc", "docm", "dotx", "dot", "dotm"
          'word
          Dateityp = "word.gif"
        Case "xls", "xlsx", "xlsm"
          ' excel
          Dateityp = "Excel.gif"
        Case "pptx", "pptm", "ppt", "potx", "potm", "pot", "ppsx", "ppsm", "pps"
          'PowerPoint
          Dateityp = "PowerPoint.gif"
        Case "pdf"
          'pdf
          Dateityp = "pdf.gif"
        Case "pub"
          'publisher
          Dateityp = "Publisher.gif"
        Case Else
          'Unbekannt
          Dateityp = "Unbekannt.jpg"
      End Select

      If Datei <> "" Then

        lstviewItem = New ListViewItem
        lstviewItemImageList.ImageSize = New Size(20, 24)
        lvKontaktDokumente.SmallImageList = lstviewItemImageList
        lvKontaktDokumente.Alignment = ListViewAlignment.Left
        lstviewItem.ImageIndex = lstviewItemImageList.Images.Add(Image.FromFile((Application.StartupPath & "\DateiImg\" & Dateityp).Replace("\"c, IO.Path.DirectorySeparatorChar)), Color.Transparent)
        lstviewItem.SubItems.Add(Datei)
        ' Same "KontaktID;DocumentID" tag as built in cmdAddDokument_Click.
        lstviewItem.Tag = OpenKontaktID & ";" & myRS("ID").Value
        lvKontaktDokumente.Items.Add(lstviewItem)

      End If
      myRS.MoveNext()
    Loop
    myRS.Close()
  End Sub

  ''' <summary>
  ''' Looks up the selected file by the document ID in its tag and by the open contact.
  ''' </summary>
  Private Sub cmdShowPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPath.Click
    Dim mySQL As String
    Dim Pfad As String
    Dim Datei As String
    Dim myRS As ADODB.Recordset

    If lvKontaktDokumente.SelectedItems.Count = 0 Then Exit Sub
    mySQL = "Select Pfad, Dokument From Dokumente Where KontaktID = " & OpenKontaktID & " And ID = " & lvKontaktDokumente.SelectedItems(0).Tag.ToString.Split(";")(1)
    myRS = New ADODB.Recordset
    myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
    If myRS.EOF = False Then
      Pfad = myRS("Pfad").Value
      Dim myText As String = MyNSLabels.GetItem(221, cSettings.SprachID)
      dlgFileOpen.Title = myText
      ' The file dialog is opened in the stored folder on the document; its result is not used.
      dlgFileOpen.InitialDirectory = Pfad
      Datei = myRS("Dokument").Value
      dlgFileOpen.FileName = Datei
      dlgFileOpen.ShowDialog()
    End If
    myRS.Close()
  End Sub

  ''' <summary>
  ''' ID of the document last added by cmdAddDokument_Click.
  ''' </summary>
  Public Property DocID() As Integer
    Get
      DocID = MyDocID
    End Get
    Set(ByVal value As Integer)
      MyDocID = value
    End Set
  End Property

  ''' <summary>
  ''' Full path of the shown picture, or empty when there is none.
  ''' </summary>
  Public Property KontaktBild() As String
    Get
      KontaktBild = MyKontaktBild
    End Get
    Set(ByVal Value As String)
      MyKontaktBild = Value
    End Set
  End Property

  ''' <summary>
  ''' ID of the Kontakte row being edited; 0 until one is found or saved.
  ''' </summary>
  Public Property OpenKontaktID() As Long
    Get
      OpenKontaktID = MyOpenKontaktID
    End Get
    Set(ByVal Value As Long)
      MyOpenKontaktID = Value
    End Set
  End Property

  ''' <summary>
  ''' True while saving should insert a new row; the first successful save sets it back to False.
  ''' </summary>
  Public Property NewFlag() As Boolean
    Get
      NewFlag = MyNewFlag
    End Get
    Set(ByVal Value As Boolean)
      MyNewFlag = Value
    End Set
  End Property

  ''' <summary>
  ''' Starts an Outlook mail with the address as recipient and shows it modally; a failure, such as
  ''' Outlook not starting, is shown as its message.
  ''' </summary>
  Private Sub cmdOpenOutlookMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenOutlookMail.Click
    Try
      'Outlook starten
      Dim mainApp As New Microsoft.Office.Interop.Outlook.Application()
      If Not mainApp Is Nothing Then 'Outlook wurde gestartet
        Dim mailItem As Microsoft.Office.Interop.Outlook.MailItem = mainApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
        mailItem.To = txtMail.Text
        mailItem.Display(True)
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Both document buttons act on the selected item, so they are enabled only while one is
  ''' selected.
  ''' </summary>
  Private Sub lvKontaktDokumente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvKontaktDokumente.SelectedIndexChanged
    If lvKontaktDokumente.SelectedItems.Count > 0 Then
      cmdShowPath.Enabled = True
      cmdDokumentOpen.Enabled = True
    Else
      cmdShowPath.Enabled = False
      cmdDokumentOpen.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' The text is handed to the shell, which opens it with the default handler for that kind of
  ''' address.
  ''' </summary>
  Private Sub cmdOpenWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenWeb.Click
    Dim mySeite As String
    mySeite = txtHomepage.Text
    Dim Info = New ProcessStartInfo(mySeite)
    Info.UseShellExecute = True
    Try
      Process.Start(Info)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub txtHomepage_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHomepage.Leave
    Call CheckURL()
  End Sub

  Private Sub CheckURL()
    Dim myURL As String = txtHomepage.Text
    If myURL = "" Then Exit Sub
    If myURL.Contains("http://") = False And myURL.Contains("https://") = False And myURL.Contains("www.") = False Then
      Dim myPrompt As String = MyNSLabels.GetItem(290, cSettings.SprachID)
      Dim myTitle As String = MyNSLabels.GetItem(190, cSettings.SprachID)
      MsgBox(myPrompt, MsgBoxStyle.Critical, myTitle)
      txtHomepage.Text = ""
    Else
      If myURL <> "" Then
        Dim myAnzahl As Integer = myURL.Split(".").Count
        If myAnzahl < 3 Then
          Dim myPrompt As String = MyNSLabels.GetItem(290, cSettings.SprachID)
          Dim myTitle As String = MyNSLabels.GetItem(190, cSettings.SprachID)
          MsgBox(myPrompt, MsgBoxStyle.Critical, myTitle)
          txtHomepage.Text = ""
          Exit Sub
        End If
      End If
      cmdOpenWeb.Enabled = True
    End If
  End Sub

  ''' <summary>
  ''' Opens the selected file, found by the document ID in its tag alone.
  ''' </summary>
  Private Sub cmdDokumentOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDokumentOpen.Click
    Dim myRS As ADODB.Recordset
    Dim mySQL As String
    Dim myPath As String
    Dim myFile As String
    If lvKontaktDokumente.SelectedItems.Count = 0 Then Exit Sub
    mySQL = "Select * From Dokumente Where ID = " & Split(CStr(lvKontaktDokumente.SelectedItems(0).Tag), ";")(1)
    myRS = New ADODB.Recordset
    myRS.Open(mySQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
    If myRS.EOF = False Then
      myPath = myRS("Pfad").Value
      myFile = myRS("Dokument").Value
      ' Pfad is stored without a trailing separator, so one is added before the name.
      If myPath.EndsWith("\") = False Then myPath &= "\"
      ' The file is opened through the shell with the program associated with its extension. A
      ' file that is gone is told, as a web page that cannot be opened.
      Try
        Process.Start(myPath & myFile)
      Catch ex As Exception
        MsgBox(ex.Message)
      End Try
    End If
    myRS.Close()
  End Sub

  Private Sub cmdHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdHelp.Click
    ' Opens the help topic for this dialog.
    modHelp.HTMLHelp_frm_ShowTopic(Me, "Kontakte.html")
  End Sub

End Class
