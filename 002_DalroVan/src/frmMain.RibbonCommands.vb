Partial Public Class frmMain

    '------------------------------------------------------------------------------------------
    ' Sprache

    Private Sub RibBtnDeutsch_Click(sender As Object, e As EventArgs) Handles RibBtnDeutsch.Click
        SetSprache(1)
    End Sub

    Private Sub RibBtnEnglisch_Click(sender As Object, e As EventArgs) Handles RibBtnEnglisch.Click
        SetSprache(2)
    End Sub

    ''' <summary>
    ''' Keeps the language in the setting SprachID and shows it.
    ''' </summary>
    Private Sub SetSprache(ByVal SprachID As Integer)
        SaveSetting("Cars-Management", "Settings", "SprachID", SprachID)
        ZeigeSprache()
    End Sub

    ''' <summary>
    ''' Reads the settings into cSettings and relabels the form in their language; the button of the
    ''' language now shown is disabled.
    ''' </summary>
    Private Sub ZeigeSprache()
        ReadSettings()

        If dict.Count > 0 Then
            GetLanguageTexts()
        End If

        If cSettings.SprachID = 1 Then
            RibBtnDeutsch.Enabled = False
            RibBtnEnglisch.Enabled = True
        Else
            RibBtnDeutsch.Enabled = True
            RibBtnEnglisch.Enabled = False
        End If
    End Sub

    '------------------------------------------------------------------------------------------
    ' Hilfe, Info, Einstellungen

    Private Sub RibbuttonHelp_Click(sender As Object, e As EventArgs) Handles RibbuttonHelp.Click
        HTMLHelp_frm_ShowTopic(Me, "index.html")
    End Sub

    Private Sub mnuInfo_Click(sender As Object, e As EventArgs) Handles mnuInfo.Click
        Dim Lizenz As clsLizenzInfo = MainCLS.CheckLizenzEdition()
        Dim Msg As String

        Msg = Application.ProductName & " " & Application.ProductVersion & vbCrLf & vbCrLf
        Msg = Msg & MyNSLabels.GetItem(324, cSettings.SprachID) & ": " & Lizenz.Edition & vbCrLf
        Msg = Msg & MyNSLabels.GetItem(460, cSettings.SprachID) & " " & IIf(Lizenz.Zahlung = 0, "Nein", "Ja")
        If Lizenz.Zahlung = 0 Then
            Msg = Msg & vbCrLf & MyNSLabels.GetItem(184, cSettings.SprachID).Replace("[$]", Lizenz.Testzeit)
        End If

        MsgBox(Msg, MsgBoxStyle.Information, MyNSLabels.GetItem(55, cSettings.SprachID))
    End Sub

    Private Sub mnuEinstellungen_Click(sender As Object, e As EventArgs) Handles mnuEinstellungen.Click
        Dim frm As New frmSettings

        SetSettings(frm)
        frm.ShowDialog(Me)

        ' The lookup lists may have changed in the settings.
        LoadBasisData()
        LoadDetailData()
    End Sub

    '------------------------------------------------------------------------------------------
    ' Datenbank Verwaltung

    Private Sub RibCmdDBSichern_Click(sender As Object, e As EventArgs) Handles RibCmdDBSichern.Click
        Dim fs As New Scripting.FileSystemObject

        Try
            If FBD.ShowDialog(Me) = DialogResult.OK Then
                ' The trailing backslash makes the destination a folder, so the file keeps its name.
                fs.CopyFile(MainCLS.GetDBPfad, FBD.SelectedPath & "\", True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub RibmnuDBVerzeichnis_Click(sender As Object, e As EventArgs) Handles RibmnuDBVerzeichnis.Click
        Try
            Process.Start(IO.Path.GetDirectoryName(MainCLS.GetDBPfad))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Brings the working database's tables, fields, indexes, relations and reports up to the template
    ''' db\Fahrzeuge.accdb beside the program.
    ''' </summary>
    Private Sub RibCMDDBAktualisieren_Click(sender As Object, e As EventArgs) Handles RibCMDDBAktualisieren.Click
        Try
            ' The structure read by an earlier update is dropped, so each update starts from the template.
            collTables = New clsTables
            collRelations = New clsRelations

            ReadVorlageTabelle(Application.StartupPath & "\db\Fahrzeuge.accdb")
            OpenZielDatenbank(MainCLS.GetDBPfad)
            CheckTablesAndFields()
            CopyReports()

            LoadBasisData()
            LoadDetailData()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    '------------------------------------------------------------------------------------------
    ' Drucken: the reports of the working database, opened through Access

    Private Sub RibcmdPrint_Click(sender As Object, e As EventArgs) Handles RibcmdPrint.Click
        OpenBericht("Gesamtauswertung", Microsoft.Office.Interop.Access.AcView.acViewNormal)
    End Sub

    Private Sub RibcmdPrintPreview_Click(sender As Object, e As EventArgs) Handles RibcmdPrintPreview.Click
        OpenBericht("Gesamtauswertung", Microsoft.Office.Interop.Access.AcView.acViewPreview)
    End Sub

    Private Sub cmdDruckenTankenDaten_Click(sender As Object, e As EventArgs) Handles cmdDruckenTankenDaten.Click
        OpenBericht("Tankdatenliste", Microsoft.Office.Interop.Access.AcView.acViewNormal)
    End Sub

    Private Sub cmdKontakteDruckansicht_Click(sender As Object, e As EventArgs) Handles cmdKontakteDruckansicht.Click
        OpenBericht("Kontaktliste", Microsoft.Office.Interop.Access.AcView.acViewPreview)
    End Sub

    Private Sub cmdReparaturenDruckansicht_Click(sender As Object, e As EventArgs) Handles cmdReparaturenDruckansicht.Click
        OpenBericht("Reparaturliste", Microsoft.Office.Interop.Access.AcView.acViewPreview)
    End Sub

    Private Sub cmdSchädenDruckansicht_Click(sender As Object, e As EventArgs) Handles cmdSchädenDruckansicht.Click
        OpenBericht("Schadenliste", Microsoft.Office.Interop.Access.AcView.acViewPreview)
    End Sub

    ''' <summary>
    ''' Opens the report of the working database for the current vehicle, as frmRegistration's
    ''' cmdDrucken_Click does: acViewNormal prints it, acViewPreview shows it.
    ''' </summary>
    Private Sub OpenBericht(ByVal Bericht As String, ByVal Ansicht As Microsoft.Office.Interop.Access.AcView)
        Dim oApp As Microsoft.Office.Interop.Access.Application

        Try
            oApp = New Microsoft.Office.Interop.Access.ApplicationClass
            With oApp
                .OpenCurrentDatabase(MainCLS.GetDBPfad, False)
                If Ansicht = Microsoft.Office.Interop.Access.AcView.acViewPreview Then
                    .DoCmd.NavigateTo("acNavigationCategoryObjectType")
                    .DoCmd.RunCommand(Microsoft.Office.Interop.Access.AcCommand.acCmdWindowHide)
                    .Visible = True
                End If
                .DoCmd.OpenReport(Bericht, Ansicht, WhereCondition:="FahrzeugID = " & FahrzeugID)
                ' A printed report needs the database no longer; a preview keeps it open.
                If Ansicht = Microsoft.Office.Interop.Access.AcView.acViewNormal Then .CloseCurrentDatabase()
            End With
            oApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    '------------------------------------------------------------------------------------------
    ' Tankdaten Verlaufs-Diagramm

    ''' <summary>
    ''' The fuel entries of the list (date, litres and price per litre) in the diagram window.
    ''' </summary>
    Private Sub cmdTankenDiagram_Click(sender As Object, e As EventArgs) Handles cmdTankenDiagram.Click
        Dim frm As New frmTankDiagramm

        frm.Text = MyNSLabels.GetItem(44, cSettings.SprachID) & " - " & txtKennzeichen.Text
        frm.LiterText = MyNSLabels.GetItem(114, cSettings.SprachID)
        frm.PreisText = MyNSLabels.GetItem(115, cSettings.SprachID)

        ' Columns of lvTankdaten: 2 date and time, 4 litres, 5 price per litre.
        For Each itm As ListViewItem In lvTankdaten.Items
            frm.AddPunkt(CDate(itm.SubItems(2).Text), Zahl(itm.SubItems(4).Text), Zahl(itm.SubItems(5).Text))
        Next

        frm.Show(Me)
    End Sub

    ''' <summary>
    ''' A number as the list shows it; an empty cell counts 0.
    ''' </summary>
    Private Function Zahl(ByVal Text As String) As Double
        If Text = "" Then Return 0
        Return CDbl(Text)
    End Function

End Class
