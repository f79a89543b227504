Partial Public Class frmSettings

    ''' <summary>
    ''' The form shows what is stored, so that closing it keeps what the user did not change: the
    ''' language and currency through SetSettings, the rest here, and the lookup lists.
    ''' </summary>
    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetSettings(Me)
        txtDBPath.Text = MainCLS.GetDBPfad()
        chkAutoSaveDB.Checked = (GetSetting("Cars-Management", "Settings", "DBCopy", "0") = "1")
        numKalUD.Value = CInt(GetSetting("Cars-Management", "Settings", "KalRemMin", 15))
        ' The same keys and defaults as SetChristmasEvenings, which paints the calendar with them.
        panColorWNA.BackColor = FeiertagFarbe("Weinachtsabend", Color.LemonChiffon)
        panWALC.BackColor = FeiertagFarbe("Weinachtsabend-Label", Color.OrangeRed)
        panColorWN.BackColor = FeiertagFarbe("Weinachten", Color.LemonChiffon)
        panWLC.BackColor = FeiertagFarbe("Weinachten-Label", Color.Orange)
        panColorSt.BackColor = FeiertagFarbe("Stephanstag", Color.LightGreen)
        panSTLC.BackColor = FeiertagFarbe("Stephanstag-Label", Color.Orange)

        MainCLS.LoadHersteller(cmbHersteller)
        MainCLS.LoadBaureihe(cmbBaureihe, MySelHersteller)
        MainCLS.LoadKlasse(cmbKlasse)
        MainCLS.LoadTreibstoff(cmbTreibstoff)
        MainCLS.LoadAufbau(cmbAufbau)
        MainCLS.LoadZulassungsart(cmbZulassungsart)
        MainCLS.LoadTerminart(cmbTerminart)
        MainCLS.LoadGruppen(cmbGruppen)
    End Sub

    Private Function FeiertagFarbe(ByVal Key As String, ByVal Standard As Color) As Color
        Return Color.FromArgb(Integer.Parse(GetSetting("Cars-Management", "Settings", Key, Standard.ToArgb.ToString)))
    End Function

#Region "Basisdaten"

    ''' <summary>
    ''' Saves the typed entry of a lookup list into Tabelle.Spalte. An empty entry is refused with a
    ''' message, and one the table already holds is not added twice. With a HerstellerID the entry is a
    ''' model series of that manufacturer, so the same name may exist once for each manufacturer.
    ''' </summary>
    Private Sub SaveEintrag(ByVal cmb As ComboBox, ByVal Tabelle As String, ByVal Spalte As String, Optional ByVal HerstellerID As Long = 0)
        Dim strEintrag As String = Trim(cmb.Text)
        Dim strSpalten As String = Spalte, strWerte As String = "?", strBedingung As String = Spalte & " = ?"

        If strEintrag = "" Then
            MsgBox(MyNSLabels.GetItem(329, cSettings.SprachID), MsgBoxStyle.Information, MyNSLabels.GetItem(220, cSettings.SprachID))
            Exit Sub
        End If
        If HerstellerID <> 0 Then
            strSpalten &= ", HerstellerID"
            strWerte &= ", ?"
            strBedingung &= " And HerstellerID = ?"
        End If
        ' Both statements take the same parameters in the same order: the entry, then the manufacturer.
        If EintragCommand("Select ID From " & Tabelle & " Where " & strBedingung, strEintrag, HerstellerID).Execute().EOF Then
            EintragCommand("Insert Into " & Tabelle & " (" & strSpalten & ") Values (" & strWerte & ")", strEintrag, HerstellerID).Execute()
        End If
    End Sub

    Private Function EintragCommand(ByVal strSQL As String, ByVal strEintrag As String, ByVal HerstellerID As Long) As ADODB.Command
        Dim cmd As ADODB.Command = NeuerBefehl(strSQL)
        AddTextParameter(cmd, strEintrag)
        If HerstellerID <> 0 Then AddParameter(cmd, ADODB.DataTypeEnum.adInteger, HerstellerID)
        Return cmd
    End Function

    ''' <summary>
    ''' Deletes the row with this ID; 0 (nothing or the empty first row chosen) deletes nothing.
    ''' </summary>
    Private Sub DeleteEintrag(ByVal Tabelle As String, ByVal ID As Long)
        If ID = 0 Then Exit Sub
        Dim cmd As ADODB.Command = NeuerBefehl("Delete From " & Tabelle & " Where ID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ID)
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' The lists hold DataRowViews whose first column is the ID; 0 when no item is chosen.
    ''' </summary>
    Private Function EintragID(ByVal cmb As ComboBox) As Long
        If cmb.SelectedIndex = -1 Then Return 0
        Return CLng(cmb.SelectedItem.Row.ItemArray(0))
    End Function

    Private Sub cmbHersteller_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHersteller.SelectedIndexChanged
        Try
            ' SelectedIndex is -1 while the list is cleared or reloaded.
            If cmbHersteller.SelectedIndex = -1 Then Exit Sub
            MySelHersteller = EintragID(cmbHersteller)
            MainCLS.LoadBaureihe(cmbBaureihe, MySelHersteller)
            ' The series chosen before belongs to the manufacturer chosen before.
            MySelctedBaureihe = 0
            cmbBaureihe.Text = ""
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub cmbBaureihe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBaureihe.SelectedIndexChanged
        MySelctedBaureihe = EintragID(cmbBaureihe)
    End Sub

    ''' <summary>
    ''' A model series is saved under the chosen manufacturer; without one it is refused.
    ''' </summary>
    Private Sub cmdUpdateBaureihe_Click(sender As Object, e As EventArgs) Handles cmdUpdateBaureihe.Click
        If MySelHersteller = 0 Then
            MsgBox(MyNSLabels.GetItem(301, cSettings.SprachID) & " " & MyNSLabels.GetItem(329, cSettings.SprachID), MsgBoxStyle.Information, MyNSLabels.GetItem(220, cSettings.SprachID))
            Exit Sub
        End If
        SaveEintrag(cmbBaureihe, "Baureihe", "Baureihe", MySelHersteller)
        cmdRefreshBR_Click(sender, e)
    End Sub

    Private Sub cmdDeleteBaureihe_Click(sender As Object, e As EventArgs) Handles cmdDeleteBaureihe.Click
        DeleteEintrag("Baureihe", MySelctedBaureihe)
        cmdRefreshBR_Click(sender, e)
    End Sub

    Private Sub cmdRefreshBR_Click(sender As Object, e As EventArgs) Handles cmdRefreshBR.Click
        MainCLS.LoadBaureihe(cmbBaureihe, MySelHersteller)
        MySelctedBaureihe = 0
    End Sub

    Private Sub cmdSaveKlasse_Click(sender As Object, e As EventArgs) Handles cmdSaveKlasse.Click
        SaveEintrag(cmbKlasse, "Klasse", "Klasse")
        MainCLS.LoadKlasse(cmbKlasse)
    End Sub

    Private Sub cmdDeleteKlasse_Click(sender As Object, e As EventArgs) Handles cmdDeleteKlasse.Click
        DeleteEintrag("Klasse", EintragID(cmbKlasse))
        MainCLS.LoadKlasse(cmbKlasse)
    End Sub

    Private Sub cmdRefreshKlasse_Click(sender As Object, e As EventArgs) Handles cmdRefreshKlasse.Click
        MainCLS.LoadKlasse(cmbKlasse)
    End Sub

    Private Sub cmdSaveTreibstoff_Click(sender As Object, e As EventArgs) Handles cmdSaveTreibstoff.Click
        SaveEintrag(cmbTreibstoff, "Treibstoff", "Treibstoff")
        MainCLS.LoadTreibstoff(cmbTreibstoff)
    End Sub

    Private Sub cmdDeleteTreibstoff_Click(sender As Object, e As EventArgs) Handles cmdDeleteTreibstoff.Click
        DeleteEintrag("Treibstoff", EintragID(cmbTreibstoff))
        MainCLS.LoadTreibstoff(cmbTreibstoff)
    End Sub

    Private Sub cmdRefreshTreibstoff_Click(sender As Object, e As EventArgs) Handles cmdRefreshTreibstoff.Click
        MainCLS.LoadTreibstoff(cmbTreibstoff)
    End Sub

    Private Sub cmdDeleteAufbau_Click(sender As Object, e As EventArgs) Handles cmdDeleteAufbau.Click
        DeleteEintrag("Aufbau", EintragID(cmbAufbau))
        MainCLS.LoadAufbau(cmbAufbau)
    End Sub

    Private Sub cmdZulassungsartSave_Click(sender As Object, e As EventArgs) Handles cmdZulassungsartSave.Click
        SaveEintrag(cmbZulassungsart, "Zulassungsart", "Zulassungsart")
        MainCLS.LoadZulassungsart(cmbZulassungsart)
    End Sub

    Private Sub cmdZulassungsartDelete_Click(sender As Object, e As EventArgs) Handles cmdZulassungsartDelete.Click
        DeleteEintrag("Zulassungsart", EintragID(cmbZulassungsart))
        MainCLS.LoadZulassungsart(cmbZulassungsart)
    End Sub

    Private Sub cmdZulassungsartRefresh_Click(sender As Object, e As EventArgs) Handles cmdZulassungsartRefresh.Click
        MainCLS.LoadZulassungsart(cmbZulassungsart)
    End Sub

    Private Sub cmdTerminartSave_Click(sender As Object, e As EventArgs) Handles cmdTerminartSave.Click
        SaveEintrag(cmbTerminart, "Terminart", "Terminart")
        MainCLS.LoadTerminart(cmbTerminart)
    End Sub

    Private Sub cmdTerminartDelete_Click(sender As Object, e As EventArgs) Handles cmdTerminartDelete.Click
        DeleteEintrag("Terminart", EintragID(cmbTerminart))
        MainCLS.LoadTerminart(cmbTerminart)
    End Sub

    Private Sub cmdTerminartRefresh_Click(sender As Object, e As EventArgs) Handles cmdTerminartRefresh.Click
        MainCLS.LoadTerminart(cmbTerminart)
    End Sub

    Private Sub cmdSaveGruppe_Click(sender As Object, e As EventArgs) Handles cmdSaveGruppe.Click
        SaveEintrag(cmbGruppen, "Gruppen", "Gruppe")
        MainCLS.LoadGruppen(cmbGruppen)
    End Sub

    Private Sub cmdDeleteGruppe_Click(sender As Object, e As EventArgs) Handles cmdDeleteGruppe.Click
        DeleteEintrag("Gruppen", EintragID(cmbGruppen))
        MainCLS.LoadGruppen(cmbGruppen)
    End Sub

    Private Sub cmdRefreshGruppen_Click(sender As Object, e As EventArgs) Handles cmdRefreshGruppen.Click
        MainCLS.LoadGruppen(cmbGruppen)
    End Sub

    ' Enter in a list saves the typed entry, as its save button does.
    Private Sub cmbBaureihe_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBaureihe.KeyDown
        If e.KeyCode = Keys.Enter Then cmdUpdateBaureihe_Click(sender, e)
    End Sub

    Private Sub cmbKlasse_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKlasse.KeyDown
        If e.KeyCode = Keys.Enter Then cmdSaveKlasse_Click(sender, e)
    End Sub

    Private Sub cmbTreibstoff_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbTreibstoff.KeyDown
        If e.KeyCode = Keys.Enter Then cmdSaveTreibstoff_Click(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' The chosen file becomes the database the program opens at its next start.
    ''' </summary>
    Private Sub cmdOpenDBPath_Click(sender As Object, e As EventArgs) Handles cmdOpenDBPath.Click
        If OFD.ShowDialog() = DialogResult.OK Then
            txtDBPath.Text = OFD.FileName
            SaveSetting("Cars-Management", "Settings", "DBPfad", OFD.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the settings the program reads elsewhere. A radio group with no button checked leaves its
    ''' setting as it is; ReadSettings then brings cSettings in line, so SetSettings shows the new choice
    ''' the next time the form opens.
    ''' </summary>
    Private Sub cmdSchliessen_Click(sender As Object, e As EventArgs) Handles cmdSchliessen.Click
        If radDeutsch.Checked Then
            SaveSetting("Cars-Management", "Settings", "SprachID", 1)
        ElseIf radEnglisch.Checked Then
            SaveSetting("Cars-Management", "Settings", "SprachID", 2)
        End If

        If radCHF.Checked Then
            SaveSetting("Cars-Management", "Settings", "WährungID", 1)
        ElseIf radEURO.Checked Then
            SaveSetting("Cars-Management", "Settings", "WährungID", 2)
        ElseIf radUSD.Checked Then
            SaveSetting("Cars-Management", "Settings", "WährungID", 3)
        End If

        ' CopyDB copies the database when DBCopy is 1; AUTODBSAVE keeps the same choice.
        SaveSetting("Cars-Management", "Settings", "DBCopy", IIf(chkAutoSaveDB.Checked, 1, 0))
        SaveSetting("Cars-Management", "Settings", "AUTODBSAVE", IIf(chkAutoSaveDB.Checked, 1, 0))
        SaveSetting("Cars-Management", "Settings", "KalRemMin", CInt(numKalUD.Value))

        ' As ARGB integers in text, as SetChristmasEvenings parses them.
        SaveSetting("Cars-Management", "Settings", "Weinachtsabend", panColorWNA.BackColor.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "Weinachtsabend-Label", panWALC.BackColor.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "Weinachten", panColorWN.BackColor.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "Weinachten-Label", panWLC.BackColor.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "Stephanstag", panColorSt.BackColor.ToArgb.ToString)
        SaveSetting("Cars-Management", "Settings", "Stephanstag-Label", panSTLC.BackColor.ToArgb.ToString)

        ' A typed path is kept as well; the default path beside the program is not written into the setting.
        If txtDBPath.Text <> "" And txtDBPath.Text <> MainCLS.GetDBPfad() Then
            SaveSetting("Cars-Management", "Settings", "DBPfad", txtDBPath.Text)
        End If

        ReadSettings()
        Me.Close()
    End Sub

End Class
