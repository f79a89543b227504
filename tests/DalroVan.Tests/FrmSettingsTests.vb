Imports System.Drawing
Imports System.Reflection
Imports DalroVan

''' <summary>
''' frmSettings through its handlers on a fresh database: the lookup lists and the settings kept on close.
''' A MsgBox (the refusals) is closed by a timer that ticks inside its modal loop, which also records it.
''' </summary>
Public Class FrmSettingsTests

    Private Shared Function ÖffneForm() As frmSettings
        ' The form starts from language 1 and currency 1; the settings test expects these to show
        ' as German.
        modMain.cSettings = New clsSettings.Settings With {.SprachID = 1, .WährungID = 1}
        Dim frm As New frmSettings
        frm.Show()
        frm.tabSettings.SelectedTab = frm.Basisdaten
        Return frm
    End Function

    Private Shared Function Anzahl(ByVal file As String, ByVal sql As String) As Long
        ' CLng fails on a NULL result, so the looked-up row must exist; Volvo comes from the fresh
        ' database's own data.
        Return CLng(TestDb.Scalar(file, sql))
    End Function

    Private Shared Sub Wähle(ByVal cmb As ComboBox, ByVal Text As String)
        ' FindStringExact returns -1 when the text is missing, which clears the selection.
        cmb.SelectedIndex = cmb.FindStringExact(Text)
    End Sub

    Private Shared Function Texte(ByVal cmb As ComboBox) As String()
        ' GetItemText gives each entry's display text, the way the box shows it.
        Return cmb.Items.Cast(Of Object).Select(Function(i) cmb.GetItemText(i)).ToArray()
    End Function

    Private Shared Sub Enter(ByVal cmb As ComboBox)
        ' OnKeyDown is protected, so the Enter key is raised by reflection as if it were pressed.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cmb, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Runs the action; a modal window it opens is handed at each tick to Antwort (by default it is closed)
    ''' until it is gone. Returns its caption.
    ''' </summary>
    Private Shared Function MitDialog(ByVal Aktion As Action, Optional ByVal Antwort As Action(Of Form) = Nothing) As String
        ' Only the first modal caption is kept; Nothing means no modal window appeared.
        Dim Titel As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.Modal Then
                                       If Titel Is Nothing Then Titel = f.Text
                                       ' Antwort is called again at each tick for as long as the
                                       ' window stays open.
                                       If Antwort Is Nothing Then f.Close() Else Antwort(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Aktion()
        t.Stop()
        Return Titel
    End Function

    <Fact>
    Public Sub EachListSavesRefreshesAndDeletesItsEntries()
        Dim file As String = TestDb.Create()
        TestDb.Scalar(file, "Insert Into Hersteller (Hersteller) Values ('Saab')")
        Dim Volvo As Long = Anzahl(file, "Select ID From Hersteller Where Hersteller = 'Volvo'")
        Dim frm As frmSettings = ÖffneForm()
        Try
            ' A model series is saved (Enter) under the chosen manufacturer, which lists only its own.
            Wähle(frm.cmbHersteller, "Volvo")
            frm.cmbBaureihe.Text = "V70"
            Enter(frm.cmbBaureihe)
            Assert.Equal(1L, Anzahl(file, "Select Count(*) From Baureihe Where Baureihe = 'V70' And HerstellerID = " & Volvo))
            ' XC90 goes under Volvo and 900 under another manufacturer ID, so the refreshed list
            ' shows Volvo's series only, after its empty first entry.
            TestDb.Scalar(file, "Insert Into Baureihe (HerstellerID, Baureihe) Values (" & Volvo & ", 'XC90'), (" & Volvo + 1 & ", '900')")
            frm.cmdRefreshBR.PerformClick()
            Assert.Equal({"", "V70", "XC90"}, Texte(frm.cmbBaureihe))
            Wähle(frm.cmbBaureihe, "V70")
            frm.cmdDeleteBaureihe.PerformClick()
            Assert.Equal({"", "XC90"}, Texte(frm.cmbBaureihe))
            ' V70 is gone; XC90 and 900 remain.
            Assert.Equal(2L, Anzahl(file, "Select Count(*) From Baureihe"))

            ' Each tuple holds the combo box, how it saves (Enter or its save button), its refresh
            ' and delete buttons, then the table and the column.
            Dim Listen = {
                (frm.cmbKlasse, CType(Sub() Enter(frm.cmbKlasse), Action), frm.cmdRefreshKlasse, frm.cmdDeleteKlasse, "Klasse", "Klasse"),
                (frm.cmbTreibstoff, Sub() Enter(frm.cmbTreibstoff), frm.cmdRefreshTreibstoff, frm.cmdDeleteTreibstoff, "Treibstoff", "Treibstoff"),
                (frm.cmbZulassungsart, Sub() frm.cmdZulassungsartSave.PerformClick(), frm.cmdZulassungsartRefresh, frm.cmdZulassungsartDelete, "Zulassungsart", "Zulassungsart"),
                (frm.cmbTerminart, Sub() frm.cmdTerminartSave.PerformClick(), frm.cmdTerminartRefresh, frm.cmdTerminartDelete, "Terminart", "Terminart"),
                (frm.cmbGruppen, Sub() frm.cmdSaveGruppe.PerformClick(), frm.cmdRefreshGruppen, frm.cmdDeleteGruppe, "Gruppen", "Gruppe")}
            For Each l In Listen
                Dim Zählen As String = "Select Count(*) From " & l.Item5 & " Where " & l.Item6 & " = "
                l.Item1.Text = "Neu"
                l.Item2()
                Assert.Equal(1L, Anzahl(file, Zählen & "'Neu'"))
                ' The extra row is written directly to the database, so only the refresh can bring
                ' it into the list.
                TestDb.Scalar(file, "Insert Into " & l.Item5 & " (" & l.Item6 & ") Values ('Extra')")
                l.Item3.PerformClick()
                Assert.Contains("Extra", Texte(l.Item1))
                Wähle(l.Item1, "Neu")
                l.Item4.PerformClick()
                Assert.Equal(0L, Anzahl(file, Zählen & "'Neu'"))
                Assert.DoesNotContain("Neu", Texte(l.Item1))
            Next

            ' Kombi comes with the fresh database.
            Wähle(frm.cmbAufbau, "Kombi")
            frm.cmdDeleteAufbau.PerformClick()
            Assert.Equal(0L, Anzahl(file, "Select Count(*) From Aufbau Where Aufbau = 'Kombi'"))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnEmptyEntryIsRefusedWithAMessageAndAnExistingOneIsNotAddedTwice()
        Dim file As String = TestDb.Create()
        modMain.dict.Clear()
        ' The labels are read so that GetItem(220, 1) has text to compare with the message's
        ' caption.
        modSettings.ReadAllLabelText()
        Dim frm As frmSettings = ÖffneForm()
        Try
            ' Blank text counts as empty and is refused with the message.
            frm.cmbKlasse.Text = "  "
            Assert.Equal(modMain.MyNSLabels.GetItem(220, 1), MitDialog(Sub() frm.cmdSaveKlasse.PerformClick()))
            frm.cmbKlasse.Text = "SUV"
            frm.cmdSaveKlasse.PerformClick()
            frm.cmbKlasse.Text = "SUV"
            frm.cmdSaveKlasse.PerformClick()
            ' Saving "SUV" twice still leaves one row.
            Assert.Equal(1L, Anzahl(file, "Select Count(*) From Klasse"))

            ' A model series needs its manufacturer.
            frm.cmbBaureihe.Text = "V70"
            ' Some window must appear, and no series is stored without a chosen manufacturer.
            Assert.NotNull(MitDialog(Sub() frm.cmdUpdateBaureihe.PerformClick()))
            Assert.Equal(0L, Anzahl(file, "Select Count(*) From Baureihe"))
        Finally
            frm.Close()
            ' frmMain's constructor reads the labels into dict again.
            modMain.dict.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub TheFormShowsTheStoredSettingsAndKeepsThemOnClose()
        Dim file As String = TestDb.Create()
        SaveSetting("Cars-Management", "Settings", "KalRemMin", "20")
        SaveSetting("Cars-Management", "Settings", "Weinachten-Label", Color.Blue.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "DBCopy", "0")
        Dim frm As frmSettings = ÖffneForm()
        ' The path box shows the database the test runs on.
        Assert.Equal(file, frm.txtDBPath.Text)
        Assert.Equal(20D, frm.numKalUD.Value)
        Assert.True(frm.radDeutsch.Checked)
        ' DBCopy "0" leaves the box unchecked.
        Assert.False(frm.chkAutoSaveDB.Checked)

        Dim NeuerPfad As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "Kopie.accdb")
        frm.txtDBPath.Text = NeuerPfad
        frm.radEnglisch.Checked = True
        frm.radUSD.Checked = True
        frm.chkAutoSaveDB.Checked = True
        frm.numKalUD.Value = 30
        frm.panColorWNA.BackColor = Color.Red
        ' Closing through this button disposes the form and writes the settings.
        frm.cmdSchliessen.PerformClick()

        Assert.True(frm.IsDisposed)
        Assert.Equal(NeuerPfad, GetSetting("Cars-Management", "Settings", "DBPfad"))
        ' English is stored as 2 and USD as 3, and cSettings takes the new currency at once.
        Assert.Equal("2", GetSetting("Cars-Management", "Settings", "SprachID"))
        Assert.Equal("3", GetSetting("Cars-Management", "Settings", "WährungID"))
        Assert.Equal(3, modMain.cSettings.WährungID)
        ' The one checkbox sets both DBCopy and AUTODBSAVE to "1".
        Assert.Equal("1", GetSetting("Cars-Management", "Settings", "DBCopy"))
        Assert.Equal("1", GetSetting("Cars-Management", "Settings", "AUTODBSAVE"))
        Assert.Equal("30", GetSetting("Cars-Management", "Settings", "KalRemMin"))
        ' The panel's colour is saved under Weinachtsabend; Weinachten-Label keeps the stored blue
        ' and Stephanstag gets light green.
        Assert.Equal(Color.Red.ToArgb.ToString, GetSetting("Cars-Management", "Settings", "Weinachtsabend"))
        Assert.Equal(Color.Blue.ToArgb.ToString, GetSetting("Cars-Management", "Settings", "Weinachten-Label"))
        Assert.Equal(Color.LightGreen.ToArgb.ToString, GetSetting("Cars-Management", "Settings", "Stephanstag"))
        ' Language and currency go back to 1 and are read again, so later tests start from these
        ' values.
        SaveSetting("Cars-Management", "Settings", "SprachID", "1")
        SaveSetting("Cars-Management", "Settings", "WährungID", "1")
        modSettings.ReadSettings()
    End Sub

    <Fact>
    Public Sub TheChosenDatabaseFileIsShownAndKept()
        Dim file As String = TestDb.Create()
        Dim Andere As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "Andere.accdb")
        ' The copy is a second valid database in the same folder.
        IO.File.Copy(file, Andere)
        Dim frm As frmSettings = ÖffneForm()
        Try
            frm.tabSettings.SelectedTab = frm.TabPage1
            frm.OFD.InitialDirectory = IO.Path.GetDirectoryName(file)
            frm.OFD.FileName = "Andere.accdb"
            ' The file dialog is accepted through its AcceptButton, with OFD set to the copy.
            MitDialog(Sub() frm.cmdOpenDBPath.PerformClick(), Sub(f) f.AcceptButton.PerformClick())
            Assert.Equal(Andere, frm.txtDBPath.Text)
            ' The chosen path is saved at once, without closing the form.
            Assert.Equal(Andere, GetSetting("Cars-Management", "Settings", "DBPfad"))
        Finally
            frm.Close()
        End Try
    End Sub
End Class
