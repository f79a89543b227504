Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Scaling the form by its font (InitializeComponent) ran ResizeForm and then scaled the panels it had laid
        ' out once more, past the window's edge. Laid out again while the panels are still shown: under Mono a
        ' ListView laid out while hidden leaves no room for its column headers.
        ResizeForm()
        LoadAndResize()
        ' From here on BS_PositionChanged refreshes every panel when another vehicle is selected.
        LoadMain = True
        ' The first vehicle's calendar items, as BS_PositionChanged reads them at each later change.
        If BS.Count > 0 Then
            FahrzeugID = CType(BS.Current, DataRowView)("ID")
            RefreshKalender()
        End If
        T1.Enabled = True
        OpenGlobalLogFile()
        SetChristmasEvenings(MonthView, New Date(Date.Today.Year, 12, 24), 10)
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        CheckEdition()
        CopyDB()
    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        SaveCalendarItems()
        WriteIntoGlobalLogFile()
        CloseGlobalLogFile()
    End Sub

    Private Sub lvFahrzeuge_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvFahrzeuge.SelectedIndexChanged
        ' A list row and the BS row at its position are the same vehicle (BindingControls). Choosing a
        ' listed vehicle ends a new one that was not saved.
        If lvFahrzeuge.SelectedIndices.Count > 0 Then
            NeuesFahrzeug = False
            BS.Position = lvFahrzeuge.SelectedIndices(0)
            OpenFahrzeugRec()
        End If
    End Sub

    Private Sub lvDokumente_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvDokumente.SelectedIndexChanged
        If lvDokumente.SelectedItems.Count > 0 Then
            cmdDeleteDokument.Enabled = True
            cmdDokumentOpen.Enabled = True
            cmdDokumentOrdnerÖffnen.Enabled = True
        Else
            cmdDeleteDokument.Enabled = False
            cmdDokumentOpen.Enabled = False
            cmdDokumentOrdnerÖffnen.Enabled = False
        End If
    End Sub

    Private Sub lvReifen_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvReifen.SelectedIndexChanged
        If lvReifen.SelectedItems.Count > 0 Then
            cmdDeleteReifen.Enabled = True
        Else
            cmdDeleteReifen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected document with the program the shell associates with it. LoadDokumente keeps
    ''' the folder in the Tag ("Pfad;ID") and the file name as the item's text.
    ''' </summary>
    Private Sub cmdDokumentOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDokumentOpen.Click
        Dim strPfad As String

        If lvDokumente.SelectedItems.Count = 0 Then Exit Sub
        strPfad = Split(lvDokumente.SelectedItems(0).Tag, ";")(0)
        If Not strPfad.EndsWith("\") Then strPfad = strPfad & "\"
        Try
            Process.Start(strPfad & lvDokumente.SelectedItems(0).Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdDokumentOrdnerÖffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDokumentOrdnerÖffnen.Click
        If lvDokumente.SelectedItems.Count = 0 Then Exit Sub
        Try
            Process.Start(Split(lvDokumente.SelectedItems(0).Tag, ";")(0))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdSchadenDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSchadenDelete.Click
        Dim msg As String
        Dim answer As MsgBoxResult
        Dim cmd As ADODB.Command

        If lvSchäden.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim str1 As String = MyNSLabels.GetItem(180, cSettings.SprachID)
            Dim str2 As String = MyNSLabels.GetItem(217, cSettings.SprachID)
            Dim str3 As String = MyNSLabels.GetItem(218, cSettings.SprachID)

            msg = str1 & " " & lvSchäden.SelectedItems(0).SubItems(1).Text & str2
            answer = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, str3)
            If answer = MsgBoxResult.Yes Then
                cmd = NeuerBefehl("Delete From Schäden Where ID = ?")
                AddParameter(cmd, ADODB.DataTypeEnum.adInteger, lvSchäden.SelectedItems(0).SubItems(0).Text)
                cmd.Execute()
                lvSchäden.SelectedItems(0).Remove()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Choosing an image from the menu sets the vehicle photo, as the photo button does.
    ''' </summary>
    Private Sub selectImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles selectImageToolStripMenuItem.Click
        cmdSaveImage_Click(sender, e)
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHelp.Click
        modHelp.HTMLHelp_frm_ShowTopic(Me, "Dokumente.html")
    End Sub

End Class
