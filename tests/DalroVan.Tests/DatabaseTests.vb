Imports System.IO
Imports DalroVan

''' <summary>
''' The database jobs of modMain and modSettings, through the program's own code on a fresh database.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Public Sub LabelsAreReadFromSprachenAndGivenInBothLanguages()
        Dim file As String = TestDb.Create()
        ' Row 458 is inserted only when the fresh database lacks it, and the expected texts are
        ' then read back from the table, so the test holds for whatever texts that row already
        ' had.
        If CLng(TestDb.Scalar(file, "Select Count(*) From Sprachen Where ID = 458")) = 0 Then
            TestDb.Scalar(file, "Insert Into Sprachen (ID, Deutsch, Englisch) Values (458, 'Termine', 'Appointments')")
        End If
        Dim Deutsch As String = TestDb.Scalar(file, "Select Deutsch From Sprachen Where ID = 458")
        Dim Englisch As String = TestDb.Scalar(file, "Select Englisch From Sprachen Where ID = 458")
        ' dict is emptied first so that what GetItem returns can only come from the
        ' ReadAllLabelText call that follows.
        modMain.dict.Clear()
        Try
            modSettings.ReadAllLabelText()
            ' Index 1 of GetItem is expected to give the Deutsch column and index 2 the Englisch
            ' column, while an ID with no row gives an empty string rather than an error.
            Assert.Equal(Deutsch, modMain.MyNSLabels.GetItem(458, 1))
            Assert.Equal(Englisch, modMain.MyNSLabels.GetItem(458, 2))
            Assert.Equal("", modMain.MyNSLabels.GetItem(9999, 1))
        Finally
            ' frmMain's constructor reads the labels again into dict
            modMain.dict.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub TermineAddInsertsAPrivateAppointmentOnlyOncePerCalendarItem()
        Dim file As String = TestDb.Create()
        modMain.FahrzeugID = 7
        ' The same calendar item 42 is added twice, and the expected count of one row means the
        ' second call must not insert again.
        For i As Integer = 1 To 2
            modMain.TermineAdd(#3/12/2024#, #3/12/2024 9:05:00 AM#, "Service 'A'", 42, New ListView, New ListView)
        Next
        Assert.Equal(1L, TestDb.Scalar(file, "Select Count(*) From Termine"))
        ' The single row is expected to carry the vehicle from modMain.FahrzeugID, the kind
        ' Privater Termin, the day as dd.MM.yyyy, 9:05 AM as 09:05, Erledigt 0 and the remark with
        ' its apostrophes intact.
        Assert.Equal("7|Privater Termin|12.03.2024|09:05|0|Service 'A'|42", TestDb.Scalar(file,
            "Select FahrzeugID || '|' || Terminart || '|' || Datum || '|' || Zeit || '|' || Erledigt || '|' || Bemerkungen || '|' || CalenderID From Termine"))
    End Sub

    <Fact>
    Public Sub GetRegKeyEditionSavesTheEditionAndUpsertsLizenzdaten()
        Dim file As String = TestDb.Create()
        ' The key is saved beforehand because the Lizenzdaten row is expected to carry it in its
        ' [Key] column.
        SaveSetting("Cars-Management", "Settings", "Key", "K-1")
        modMain.dict.Clear()
        ' The fields are count, edition, payment flag and date, split at semicolons. The second
        ' call must overwrite all four settings and the same single Lizenzdaten row, storing the
        ' payment flag 1 as Ja.
        modMain.getRegKeyEdition("5;Professional;0;01.02.2024")
        modMain.getRegKeyEdition("10;Enterprise;1;03.04.2024")
        Assert.Equal("Enterprise|1|10|03.04.2024", String.Join("|", {"Edition", "Zahlung", "Anzahl", "Regdatum"}.Select(Function(k) GetSetting("Cars-Management", "Settings", k))))
        Assert.Equal("1|K-1|10|Enterprise|Ja|03.04.2024", TestDb.Scalar(file,
            "Select Count(*) || '|' || Max([Key]) || '|' || Max(Anz) || '|' || Max(Edition) || '|' || Max(Zahlung) || '|' || Max(Datum) From Lizenzdaten"))
    End Sub

    <Fact>
    Public Sub CopyDBCopiesTheDefaultDatabaseIntoTheBackupFolder()
        ' The default database is db\Fahrzeuge.accdb beside the program (no DBPfad); under the test runner that is the runner's folder.
        Dim made As Boolean
        ' BeimProgramm returns the default database path and sets made only when it had to create
        ' that file, so the Finally block deletes only a file this test made.
        Dim file As String = TestDb.BeimProgramm(made)
        DeleteSetting("Cars-Management", "Settings", "DBPfad")
        Dim backup As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "drive_c", "TMP")
        ' The backup folder must not exist beforehand, or a stale copy could satisfy the byte
        ' comparison and Finally would delete a folder the test did not make.
        Assert.False(Directory.Exists(backup), "needs a fresh HOME")
        ' With DBCopy set to 1, CopyDB is expected to leave a byte-identical Fahrzeuge.accdb in
        ' drive_c\TMP under the user profile.
        SaveSetting("Cars-Management", "Settings", "DBCopy", "1")
        Try
            modMain.CopyDB()
            Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(Path.Combine(backup, "Fahrzeuge.accdb")))
        Finally
            If made Then IO.File.Delete(file)
            Directory.Delete(backup, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReadSettingsGivesGermanAndFrancsWithoutSettingsAndKeepsAStoredChoice()
        ' The shared cSettings is replaced by a fresh instance and restored in Finally, so other
        ' tests keep the settings object they had.
        Dim Previous As clsSettings.Settings = modMain.cSettings
        Try
            ' Each stored choice is deleted only when present, so ReadSettings sees none and must
            ' fall back to language 1 Deutsch and currency 1 CHF.
            For Each k As String In {"SprachID", "WährungID"}
                If GetSetting("Cars-Management", "Settings", k) <> "" Then DeleteSetting("Cars-Management", "Settings", k)
            Next
            modMain.cSettings = New clsSettings.Settings
            modSettings.ReadSettings()
            Assert.Equal("1 Deutsch 1 CHF", String.Join(" ", cSettings.SprachID, cSettings.Sprache, cSettings.WährungID, cSettings.Währung))
            ' With stored IDs 2 and 3, the same call is expected to give Englisch and USD, so a
            ' stored choice wins over the defaults.
            SaveSetting("Cars-Management", "Settings", "SprachID", "2")
            SaveSetting("Cars-Management", "Settings", "WährungID", "3")
            modSettings.ReadSettings()
            Assert.Equal("2 Englisch 3 USD", String.Join(" ", cSettings.SprachID, cSettings.Sprache, cSettings.WährungID, cSettings.Währung))
        Finally
            DeleteSetting("Cars-Management", "Settings", "SprachID")
            DeleteSetting("Cars-Management", "Settings", "WährungID")
            modMain.cSettings = Previous
        End Try
    End Sub
End Class
