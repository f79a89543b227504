Imports System.Drawing
Imports System.IO
Imports DalroVan

''' <summary>
''' The files the program finds beside itself (Hersteller logos, DateiImg icons) and the file a user picks, through
''' frmMain as the program shows it. Under the test runner Application.StartupPath is the runner's folder: what a
''' test puts there is removed again.
''' </summary>
Public Class PathTests
    Implements IDisposable

    Private fm As frmMain
    Private file As String
    Private ReadOnly Angelegt As New List(Of String)

    ''' <summary>A fresh database with these vehicles ("Hersteller;Baureihe;Kennzeichen"), IDs 1, 2 …</summary>
    Private Sub NeueDb(ParamArray Fahrzeuge() As String)
        file = TestDb.Create()
        For Each f As String In Fahrzeuge
            Dim p() As String = f.Split(";"c)
            TestDb.Scalar(file, "Insert Into Fahrzeuge (Hersteller, Baureihe, Kennzeichen) Values ('" & p(0) & "', '" & p(1) & "', '" & p(2) & "')")
        Next
    End Sub

    ''' <summary>frmMain shown as the program starts it, unregistered, without any message.</summary>
    Private Sub Starte()
        SaveSetting("Cars-Management", "Settings", "Installationsdatum", Date.Today.ToString("yyyy-MM-dd"))
        For Each Key As String In {"Key", "Zahlung", "DBCopy"}
            If GetSetting("Cars-Management", "Settings", Key) <> "" Then DeleteSetting("Cars-Management", "Settings", Key)
        Next
        NeuerProzess()
        fm = Global.DalroVan.My.MyProject.Forms.frmMain
        Assert.Empty(Modal(Sub()
                               fm.Show()
                               Application.DoEvents()
                           End Sub))
    End Sub

    ''' <summary>Runs Aktion while each modal window that opens is handed to Dialog (or closed); returns their captions.</summary>
    Private Shared Function Modal(ByVal Aktion As Action, Optional ByVal Dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim Fenster As New List(Of String), Gesehen As New List(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Modal OrElse Gesehen.Contains(f) Then Continue For
                                       Gesehen.Add(f)
                                       Fenster.Add(f.Text)
                                       If Dialog IsNot Nothing Then Dialog(f)
                                       If Not f.IsDisposed Then f.Close()
                                   Next
                               End Sub
            t.Start()
            Aktion()
        End Using
        Return Fenster
    End Function

    Private Shared Sub NeuerProzess()
        modMain.dict.Clear()
        modMain.LoadMain = False
        modMain.BS = New BindingSource
        modMain.FahrzeugID = 0
    End Sub

    ''' <summary>The folder Name beside the program; made (and later removed) when it is not there.</summary>
    Private Function BeimProgramm(ByVal Name As String) As String
        Dim Ordner As String = Path.Combine(Application.StartupPath, Name)
        If Not Directory.Exists(Ordner) Then
            Directory.CreateDirectory(Ordner)
            Angelegt.Add(Ordner)
        End If
        Return Ordner
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If fm IsNot Nothing AndAlso Not fm.IsDisposed Then fm.Close()
        NeuerProzess()
        For Each f As String In Angelegt
            If Directory.Exists(f) Then Directory.Delete(f, True) Else If IO.File.Exists(f) Then IO.File.Delete(f)
        Next
    End Sub

    ''' <summary>The icons the build puts beside the test assembly go beside the program.</summary>
    Private Sub IconsBeimProgramm()
        Dim Icons As String = BeimProgramm("DateiImg")
        If Angelegt.Contains(Icons) Then
            For Each Icon As String In Directory.GetFiles(Path.Combine(Path.GetDirectoryName(GetType(PathTests).Assembly.Location), "DateiImg"))
                IO.File.Copy(Icon, Path.Combine(Icons, Path.GetFileName(Icon)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Also after a document whose file has gone, with the file's size and time; the dialog cancelled after
    ''' it adds nothing.
    ''' </summary>
    <Fact>
    Public Sub AnAttachedDocumentIsListedWithItsIcon()
        IconsBeimProgramm()
        NeueDb("VW;Golf;ZH 1")
        Starte()
        Dim Ordner As String = Path.GetDirectoryName(file)
        Dim Bericht As String = Path.Combine(Ordner, "Bericht.pdf")
        IO.File.WriteAllText(Bericht, "%PDF-1.4")
        TestDb.Scalar(file, "Insert Into HauptDokumente (FahrzeugID, Dateiname, Pfad) Values (1, 'Weg.pdf', '" & Ordner & "')")

        fm.cmdDokumente.PerformClick()
        fm.dlgFileOpen.InitialDirectory = Ordner
        fm.dlgFileOpen.FileName = "Bericht.pdf"
        Modal(Sub() fm.cmdAddDokument.PerformClick(), Sub(d) d.AcceptButton.PerformClick())
        Modal(Sub() fm.cmdAddDokument.PerformClick())

        Assert.Equal(Ordner & "|Bericht.pdf|8|" & CStr(IO.File.GetLastWriteTime(Bericht)), TestDb.Scalar(file, "Select Group_Concat(Pfad || '|' || Dateiname || '|' || Cast(Dateigrösse As Integer) || '|' || ZuletztAktualisiert) From HauptDokumente Where ID > 1"))
        Assert.Equal({"Weg.pdf", "Bericht.pdf"}, fm.lvDokumente.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.Equal(1, fm.lvDokumente.Items(1).ImageIndex)
        Assert.Equal(2, fm.lvDokumente.SmallImageList.Images.Count)
    End Sub

    <Fact>
    Public Sub TheVehicleListShowsTheManufacturersLogo()
        Dim Logo As String = Path.Combine(BeimProgramm("Hersteller"), Guid.NewGuid().ToString("N") & ".png")
        Using b As New Bitmap(5, 4)
            b.Save(Logo, Imaging.ImageFormat.Png)
        End Using
        Angelegt.Add(Logo)
        NeueDb("VW;Golf;ZH 1", "Tata;Nano;ZH 2")
        TestDb.Scalar(file, "Insert Into Hersteller (Hersteller, Logo) Values ('VW', '" & Path.GetFileName(Logo) & "')")
        Starte()

        ' Tata has no Hersteller row and is listed without a logo.
        Assert.Equal({0, -1}, fm.lvFahrzeuge.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))
        Assert.Equal("VW" & vbCrLf & "Golf", fm.lvFahrzeuge.Items(0).Text)
        Assert.Equal(1, fm.lvFahrzeuge.SmallImageList.Images.Count)
    End Sub

    <Fact>
    Public Sub AFreshDatabaseListsTheManufacturersAndEachOnesVehicleWithItsLogo()
        NeueDb()
        TestDb.Scalar(file, "Insert Into Fahrzeuge (Hersteller, Baureihe, Kennzeichen) Select Hersteller, 'X', 'ZH ' || ID From Hersteller")
        Dim Anzahl As Integer = CInt(TestDb.Scalar(file, "Select Count(*) From Hersteller"))
        Starte()

        Assert.True(Anzahl > 10)
        Assert.Equal(Anzahl + 1, fm.cmbHersteller.Items.Count)
        Assert.Equal(Enumerable.Range(0, Anzahl), fm.lvFahrzeuge.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))
    End Sub

    <Fact>
    Public Sub AContactsPictureIsCopiedBesideTheProgramAndShown()
        NeueDb("VW;Golf;ZH 1")
        TestDb.Scalar(file, "Insert Into Kontakte (ID, FahrzeugID, Vorname) Values (3, 1, 'Anna')")
        Dim Bild As String = Path.Combine(Path.GetDirectoryName(file), Guid.NewGuid().ToString("N") & ".jpg")
        Using b As New Bitmap(254, 100)
            b.Save(Bild, Imaging.ImageFormat.Jpeg)
        End Using
        Dim Kopie As String = Path.Combine(Application.StartupPath, Path.GetFileName(Bild))
        Angelegt.Add(Kopie)
        Dim k As New frmKontakt With {.OpenKontaktID = 3}
        Try
            Assert.Empty(Modal(Sub() k.Show()))
            k.dlgFileOpen.InitialDirectory = Path.GetDirectoryName(Bild)
            k.dlgFileOpen.FileName = Path.GetFileName(Bild)
            Modal(Sub() k.cmdSaveImage.PerformClick(), Sub(d) d.AcceptButton.PerformClick())

            ' The copy beside the program is 127 pixels wide.
            Assert.Equal(Kopie, TestDb.Scalar(file, "Select Bild From Kontakte Where ID = 3"))
            Assert.Equal(New Size(127, 50), k.PicPerson.Image.Size)
        Finally
            k.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A new contact's row is written by its save, which takes the document attached before; a cancelled
    ''' file dialog adds nothing, and nothing is left of the contact the dialog showed before.
    ''' </summary>
    <Fact>
    Public Sub ANewContactIsSavedWithTheDocumentAttachedBefore()
        IconsBeimProgramm()
        NeueDb("VW;Golf;ZH 1")
        modMain.FahrzeugID = 1
        Dim Ordner As String = Path.GetDirectoryName(file)
        IO.File.WriteAllText(Path.Combine(Ordner, "Vertrag.pdf"), "%PDF-1.4")
        Dim k As New frmKontakt With {.NewFlag = True, .KontaktBild = "Anna.jpg"}
        k.txtVorname.Text = "Anna"
        Try
            Assert.Empty(Modal(Sub() k.Show()))
            k.dlgFileOpen.InitialDirectory = Ordner
            k.dlgFileOpen.FileName = "Vertrag.pdf"
            k.TabKontakt.SelectedTab = k.TabPage2
            Modal(Sub() k.cmdAddDokument.PerformClick(), Sub(d) d.AcceptButton.PerformClick())
            Modal(Sub() k.cmdAddDokument.PerformClick())
            k.txtNachname.Text = "Muster"
            Modal(Sub() k.cmdSpeichern.PerformClick())

            Assert.Equal("1|Muster||", TestDb.Scalar(file, "Select Count(*) || '|' || Max(Nachname) || '|' || Max(Vorname) || '|' || Max(Bild) From Kontakte"))
            Assert.Equal(TestDb.Scalar(file, "Select ID From Kontakte") & "", TestDb.Scalar(file, "Select Group_Concat(KontaktID) From Dokumente"))
        Finally
            k.Close()
        End Try
    End Sub

    ''' <summary>A contact whose picture and document files have gone opens, and opening the document tells so.</summary>
    <Fact>
    Public Sub AContactWhoseFilesHaveGoneOpensAndSaysSo()
        IconsBeimProgramm()
        NeueDb("VW;Golf;ZH 1")
        Dim Weg As String = Path.Combine(Path.GetDirectoryName(file), "weg")
        TestDb.Scalar(file, "Insert Into Kontakte (ID, FahrzeugID, Vorname, Bild) Values (3, 1, 'Anna', '" & Path.Combine(Weg, "Anna.jpg") & "')")
        TestDb.Scalar(file, "Insert Into Dokumente (KontaktID, Dokument, Pfad) Values (3, 'Vertrag.pdf', '" & Weg & "')")
        Dim k As New frmKontakt With {.OpenKontaktID = 3}
        Try
            Assert.Empty(Modal(Sub() k.Show()))
            Assert.Equal("Anna", k.txtVorname.Text)
            Assert.Null(k.PicPerson.Image)
            k.TabKontakt.SelectedTab = k.TabPage2
            k.lvKontaktDokumente.Items(0).Selected = True
            Assert.Single(Modal(Sub() k.cmdDokumentOpen.PerformClick()))
        Finally
            k.Close()
        End Try
    End Sub
End Class
