' Handles the main form's detail-tab events: deleting documents, keys, repairs and tyres, opening
' edit dialogs for list rows, refreshing lists when filters or dates change, and loading, adding
' and drawing documents. Each delete handler asks for a yes/no confirmation built from localized
' labels, runs a DELETE through the shared connection Conn, then either removes the selected item
' or reloads the list through MainCLS. The double-click handlers take the vehicle from the current
' BS row and the record ID from the selected row's first column, set bUpdate and show the dialog
' modally. cmdAddDokument inserts a HauptDokumente row and then calls LoadDokumente, which
' rebuilds lvDokumente and fills the ImageList that lvDokumente_DrawItem paints from.
Imports DalroVan.modMain, System.Environment
Imports System.Text, System.Runtime.InteropServices.Marshal

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents BallTT As CustomTooltip.BalloonToolTip

#Region "Events"

    ''' <summary>
    ''' The row ID is the second ";"-separated part of the item's Tag, which LoadDokumente sets to
    ''' "path;ID". A Tag of "C:\Docs;17" therefore deletes the row with ID 17. If anything throws,
    ''' including Conn.Execute, the message box titled "Fehler" is shown and the list item stays.
    ''' </summary>
    Private Sub cmdDeleteDokument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteDokument.Click
        Dim msg As String
        Dim answer As MsgBoxResult
        Dim strSQL As String
        Try

            Dim str1 As String = MyNSLabels.GetItem(213, cSettings.SprachID)
            Dim str2 As String = MyNSLabels.GetItem(214, cSettings.SprachID)
            Dim str3 As String = MyNSLabels.GetItem(215, cSettings.SprachID)

            ' The question is label 213, a space, the file name shown in the item, then label 214.
            ' Label 215 is the box's title.
            msg = str1 & " " & lvDokumente.SelectedItems(0).Text & str2
            answer = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, str3)
            If answer = MsgBoxResult.Yes Then
                strSQL = "Delete From HauptDokumente Where ID = " & Split(lvDokumente.SelectedItems(0).Tag, ";")(1)
                Conn.Execute(strSQL)
                ' Only the database row and the list item are removed. The file at the stored path
                ' is not touched here.
                lvDokumente.SelectedItems(0).Remove()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Works like the document delete, but the key's ID is the first ";"-separated part of the Tag,
    ''' and the name shown in the question comes from column 1.
    ''' </summary>
    Private Sub cmdSchlüsselDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchlüsselDelete.Click
        Dim msg As String
        Dim answer As MsgBoxResult
        Dim strSQL As String
        Try
            Dim str1 As String = MyNSLabels.GetItem(216, cSettings.SprachID)
            Dim str2 As String = MyNSLabels.GetItem(217, cSettings.SprachID)
            Dim str3 As String = MyNSLabels.GetItem(218, cSettings.SprachID)

            msg = str1 & " " & lvSchlüssel.SelectedItems(0).SubItems(1).Text & str2
            answer = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, str3)
            If answer = MsgBoxResult.Yes Then
                strSQL = "Delete From Schlüssel Where ID = " & Split(lvSchlüssel.SelectedItems(0).Tag, ";")(0)
                Conn.Execute(strSQL)
                lvSchlüssel.SelectedItems(0).Remove()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdRepDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRepDelete.Click
        Dim msg As String
        Dim answer As MsgBoxResult
        Dim strSQL As String
        ' RepID is read from column 0 only when a row is selected. The text converts implicitly to
        ' Long.
        Dim RepID As Long

        If lvReparaturen.SelectedItems.Count > 0 Then
            RepID = lvReparaturen.SelectedItems(0).SubItems(0).Text
        End If
        Try
            Dim str1 As String = MyNSLabels.GetItem(467, cSettings.SprachID)
            Dim str2 As String = MyNSLabels.GetItem(217, cSettings.SprachID)
            Dim str3 As String = MyNSLabels.GetItem(218, cSettings.SprachID)

            msg = str1 & " " & lvReparaturen.SelectedItems(0).SubItems(1).Text & str2
            answer = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, str3)
            If answer = MsgBoxResult.Yes Then
                ' The repair's RepDokumente rows are deleted before the repair itself, so no
                ' document rows are left pointing at a removed repair ID.
                strSQL = "Delete From RepDokumente Where RepID = " & RepID
                Conn.Execute(strSQL)
                strSQL = "Delete From Reparaturen Where ID = " & RepID
                Conn.Execute(strSQL)
                ' The whole repair list is rebuilt through MainCLS instead of removing one item.
                MainCLS.ShowReparaturen(lvReparaturen, False, "", "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' The tyre's ID is the text of column 0, and its name for the question is column 1. Labels 217
    ''' and 218 are shared with the key and repair deletes.
    ''' </summary>
    Private Sub cmdDeleteReifen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteReifen.Click
        Try
            Dim str1 As String = MyNSLabels.GetItem(466, cSettings.SprachID)
            Dim str2 As String = MyNSLabels.GetItem(217, cSettings.SprachID)
            Dim str3 As String = MyNSLabels.GetItem(218, cSettings.SprachID)

            Dim msg As String
            Dim answer As MsgBoxResult
            Dim strSQL As String
            msg = str1 & " " & lvReifen.SelectedItems(0).SubItems(1).Text & str2
            answer = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, str3)
            If answer = MsgBoxResult.Yes Then
                strSQL = "Delete From REifen Where ID = " & lvReifen.SelectedItems(0).SubItems(0).Text
                Conn.Execute(strSQL)
                lvReifen.SelectedItems(0).Remove()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub LVFahrtenbuch_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LVFahrtenbuch.DoubleClick
        ' The dialog gets its edit flag and IDs before ShowDialog, which blocks until it is
        ' closed. The vehicle's ID and plate come from the current BS row, and the trip's ID comes
        ' from column 0 of the selected row.
        With frmFahrten
            .bUpdate = True
            .FahrzeugID = BS.Current("ID")
            .Kennzeichen = BS.Current("Kennzeichen")
            .FahrtenID = LVFahrtenbuch.SelectedItems(0).SubItems(0).Text
            .ShowDialog()
        End With
    End Sub

    Private Sub lvTankdaten_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvTankdaten.DoubleClick
        ' Same pattern as the trip dialog, with the fuel record's ID taken from column 0.
        With frmTankdatenDetails
            .bUpdate = True
            .FahrzeugID = BS.Current("ID")
            .Kennzeichen = BS.Current("Kennzeichen")
            .TankenID = lvTankdaten.SelectedItems(0).SubItems(0).Text
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, with the key's ID from column 0 rather than from its Tag.
    ''' </summary>
    Private Sub lvSchlüssel_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvSchlüssel.DoubleClick
        With frmSchlüssel
            .bUpdate = True
            .FahrzeugID = BS.Current("ID")
            .Kennzeichen = BS.Current("Kennzeichen")
            .SchlüsselID = lvSchlüssel.SelectedItems(0).SubItems(0).Text
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Unlike the trip, fuel and key dialogs, the tyre dialog receives no Kennzeichen.
    ''' </summary>
    Private Sub lvReifen_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvReifen.DoubleClick
        With frmReifenDetails
            .bUpdate = True
            .FahrzeugID = BS.Current("ID")
            .ReifenID = lvReifen.SelectedItems(0).SubItems(0).Text
            .ShowDialog()
        End With
    End Sub

    Private Sub lvReparaturen_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvReparaturen.DoubleClick
        With frmReparaturen
            .bUpdate = True
            .FahrzeugID = BS.Current("ID")
            .ReparaturID = lvReparaturen.SelectedItems(0).SubItems(0).Text
            .ShowDialog()
        End With
    End Sub

    Private Sub lvSchäden_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvSchäden.DoubleClick
        With frmSchadenDetails
            ' Of the double-click handlers, only this one returns early when nothing is selected.
            If lvSchäden.SelectedItems.Count = 0 Then Exit Sub
            .SchadenID = lvSchäden.SelectedItems(0).SubItems(0).Text
            .FahrzeugID = BS.Current("ID")
            .bUpdate = True
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Keeps the repair delete button enabled only while at least one repair is selected.
    ''' </summary>
    Private Sub lvReparaturen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReparaturen.SelectedIndexChanged
        If lvReparaturen.SelectedItems.Count > 0 Then
            cmdRepDelete.Enabled = True
        Else
            cmdRepDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles whether completed appointments are listed. The balloon text becomes label 185 when
    ''' they are turned on and label 186 when they are turned off, and the list is refilled
    ''' afterwards.
    ''' </summary>
    Private Sub cmdViewOldTermine_Click(sender As Object, e As EventArgs) Handles cmdViewOldTermine.Click
        If MainCLS.bViewTermineErledigt = False Then
            MainCLS.bViewTermineErledigt = True
            BallTT.SetBalloonText(cmdViewOldTermine, MyNSLabels.GetItem(185, cSettings.SprachID))
        Else
            MainCLS.bViewTermineErledigt = False
            BallTT.SetBalloonText(cmdViewOldTermine, MyNSLabels.GetItem(186, cSettings.SprachID))
        End If
        MainCLS.ShowTermine(lvTermine)
    End Sub
#End Region

#Region "Events cmb/dtp"

    Private Sub cmbFilterFahrt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFilterFahrt.SelectedIndexChanged
        ' Each filter handler does nothing until BS has a data source, so values changed before a
        ' vehicle list is bound run no queries.
        If Not BS.DataSource Is Nothing Then
            MainCLS.FahrtenArt = cmbFilterFahrt.Text
            MainCLS.UpdateFahrtenbuch(LVFahrtenbuch)
        End If

    End Sub

    Private Sub dtpBisDatum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpBisDatum.ValueChanged
        If Not BS.DataSource Is Nothing Then
            ' The date is stored under "Cars-Management" / "Settings" only when it differs from
            ' the saved text, so it is restored the next time.
            If GetSetting("Cars-Management", "Settings", "ÜbrigeKostenEnddatum", "") <> dtpBisDatum.Text Then
                SaveSetting("Cars-Management", "Settings", "ÜbrigeKostenEnddatum", dtpBisDatum.Text)
            End If
            ' Both pickers' texts go through CDate, so the list always covers start date to end
            ' date, whichever picker changed.
            MainCLS.UpdateÜbrigeKosten(lvÜbrigeKosten, CDate(dtpStartDatum.Text), CDate(dtpBisDatum.Text))
        End If

    End Sub

    Private Sub dtpStartDatum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpStartDatum.ValueChanged
        If Not BS.DataSource Is Nothing Then
            If GetSetting("Cars-Management", "Settings", "ÜbrigeKostenStartdatum", "") <> dtpStartDatum.Text Then
                SaveSetting("Cars-Management", "Settings", "ÜbrigeKostenStartdatum", dtpStartDatum.Text)
            End If
            ' Same refresh as the end-date handler, after saving the start date under its own key.
            MainCLS.UpdateÜbrigeKosten(lvÜbrigeKosten, CDate(dtpStartDatum.Text), CDate(dtpBisDatum.Text))

        End If
    End Sub

    Private Sub dtpTankenDatumAb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTankenDatumAb.ValueChanged
        If Not BS.DataSource Is Nothing Then
            If GetSetting("Cars-Management", "Settings", "TankenStartdatum", "") <> dtpTankenDatumAb.Text Then
                SaveSetting("Cars-Management", "Settings", "TankenStartdatum", dtpTankenDatumAb.Text)
            End If
            ' The totals are computed after UpdateTankdaten, so they receive the list already
            ' refilled for the new range.
            MainCLS.UpdateTankdaten(lvTankdaten, CDate(dtpTankenDatumAb.Text), CDate(dtpTankenDatumBis.Text))
            MainCLS.ViewTankenTotal(lvTankdaten, txtTankenTotalLiter, txtTankenTotalPreis, txtTankenTotalRabatt, txtTankenTotalPreisTotal, txtTankenVerbrauch)
        End If

    End Sub

    Private Sub dtpTankenDatumBis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTankenDatumBis.ValueChanged
        If Not BS.DataSource Is Nothing Then
            If GetSetting("Cars-Management", "Settings", "TankenEnddatum", "") <> dtpTankenDatumBis.Text Then
                SaveSetting("Cars-Management", "Settings", "TankenEnddatum", dtpTankenDatumBis.Text)
            End If
            ' Same refresh as the start-date handler, with the end date saved under
            ' "TankenEnddatum".
            MainCLS.UpdateTankdaten(lvTankdaten, CDate(dtpTankenDatumAb.Text), CDate(dtpTankenDatumBis.Text))
            MainCLS.ViewTankenTotal(lvTankdaten, txtTankenTotalLiter, txtTankenTotalPreis, txtTankenTotalRabatt, txtTankenTotalPreisTotal, txtTankenVerbrauch)
        End If

    End Sub
#End Region

#Region "Events Dokumente"

    ''' <summary>
    ''' Rebuilds lvDokumente from HauptDokumente for the current vehicle, with one item per row that
    ''' has a file name. Icons go into lvitemImageListDocuments, and each item's tooltip describes
    ''' the file found on disk.
    ''' </summary>
    Public Sub LoadDokumente()
        Dim rs As New ADODB.Recordset
        Dim strSQL As String
        Dim strImage As String
        Dim strName As String
        Dim strPfad As String
        Dim ext As String
        Dim dblFileSize As Double
        Const cUnknown As String = "Unbekannt.jpg"

        ' The list is cleared first, so with no vehicle in BS it is left empty.
        lvDokumente.Clear()

        If BS.Count = 0 Then
            Exit Sub
        End If

        strSQL = "Select * From HauptDokumente Where FahrzeugID = " & BS.Current("ID")
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until rs.EOF = True
            ' The extension is the part after the last dot, in small letters. For example,
            ' "Bericht.2024.PDF" gives "pdf".
            ext = LCase(IO.Path.GetExtension(rs.Fields("Dateiname").Value)).TrimStart("."c)
            ' Unknown extensions, and names without a dot, fall through to the generic
            ' "Unbekannt.jpg" icon.
            Select Case ext
                Case "docx", "doc", "docm", "dot", "dotx", "dotm"
                    strImage = "Document.ico"
                Case "xls", "xlsx", "xlsm"
                    strImage = "Excel-file.gif"
                Case "pptx", "pptm", "ppt", "potx", "potm", "pot", "ppsx", "ppsm", "pps"
                    strImage = "PowerPoint-file.gif"
                Case "pdf"
                    strImage = "pdf.gif"
                Case "pub"
                    strImage = "Publisher.gif"
                Case "txt", "csv"
                    strImage = "txt-icon.gif"
                Case Else
                    strImage = cUnknown
            End Select

            strName = rs.Fields("Dateiname").Value
            strPfad = rs.Fields("Pfad").Value

            ' Rows with an empty file name are skipped and get no icon.
            If strName <> "" Then
                lstviewItem = New System.Windows.Forms.ListViewItem

                lvitemImageListDocuments.ImageSize = New System.Drawing.Size(50, 50)
                lvDokumente.SmallImageList = lvitemImageListDocuments
                lvDokumente.Alignment = System.Windows.Forms.ListViewAlignment.Left

                ' Each item adds its own copy of the icon to the ImageList, and the index returned
                ' by Add becomes the item's ImageIndex. Backslashes in the path are turned into
                ' the platform's separator.
                lstviewItem.ImageIndex = lvitemImageListDocuments.Images.Add(Image.FromFile((System.Windows.Forms.Application.StartupPath & "\DateiImg\" & strImage).Replace("\"c, IO.Path.DirectorySeparatorChar)), Color.Transparent)
                lstviewItem.SubItems.Add(strName)
                ' The "path;ID" format is the one cmdDeleteDokument splits to find the row to
                ' delete.
                lstviewItem.Tag = strPfad & ";" & rs.Fields("ID").Value
                lstviewItem.SubItems(0).Text = strName
                'Erstellen des ToolTips
                If Not strPfad.EndsWith("\") Then strPfad = strPfad & "\"
                ' A file no longer at this path is listed without its size and date.
                Dim fi As New IO.FileInfo(strPfad & strName)
                ' When the file is missing, these keep their defaults: a length of 0 and an empty
                ' Date.
                Dim lngDateiLen As Long
                Dim dtuUpDate As Date

                ' For a 2560-byte file the size becomes 2560 / 1024 = 2.5, formatted with two
                ' decimals.
                If fi.Exists Then lngDateiLen = fi.Length
                'Kilobyte-Wert
                dblFileSize = FormatNumber(lngDateiLen / 1024, 2)

                If fi.Exists Then dtuUpDate = fi.LastWriteTime
                'Inhalt des Tooltips
                lstviewItem.ToolTipText = "Name: " & strName & ControlChars.NewLine & "Pfad: " & strPfad & ControlChars.NewLine & "Grösse: " & dblFileSize & " Kb" & ControlChars.NewLine & "Zuletzt aktualisiert: " & dtuUpDate

                lvDokumente.Items.Add(lstviewItem)
            End If

            ' Advancing before the next EOF check means every row is visited once.
            rs.MoveNext()
        Loop
        rs.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick a file, stores its name, folder, size and timestamps in HauptDokumente
    ''' for the vehicle in FahrzeugRec, then reloads the document list.
    ''' </summary>
    Private Sub cmdAddDokument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddDokument.Click
        Dim strFileName As String
        Dim strSQL As String
        Dim strPfad As String
        Dim strName As String
        Dim strTeile As Object
        Dim fs As New Scripting.FileSystemObject

        ' A new ImageList replaces the old one before the dialog opens, and LoadDokumente adds the
        ' icons into it afterwards.
        lvitemImageListDocuments = New System.Windows.Forms.ImageList

        ' A cancelled dialog keeps the last file's name, which is not added again.
        If dlgFileOpen.ShowDialog() <> DialogResult.OK Then Exit Sub

        strFileName = dlgFileOpen.FileName
        Dim dblLength As Double
        Dim dtuAdded As Date

        ' A row is written only for a file that exists when it is chosen.
        If fs.FileExists(strFileName) Then

            ' The name is the last "\" or "/" segment and the path is everything before it. For
            ' example, "C:\Docs\Bericht.pdf" gives "Bericht.pdf" and "C:\Docs".
            strTeile = strFileName.Split("\"c, "/"c)
            strName = strTeile(UBound(strTeile))
            strPfad = strFileName.Substring(0, strFileName.LastIndexOfAny({"\"c, "/"c}))

            ' LoadDokumente takes the text after the last dot as the extension, so a name without
            ' a dot is rejected here before any row is written.
            If strName.Contains(".") = False Then
                ' Label 219 is the message and label 220 is the title.
                Dim str1 As String = MyNSLabels.GetItem(219, cSettings.SprachID)
                Dim str2 As String = MyNSLabels.GetItem(220, cSettings.SprachID)
                MsgBox(str1, MsgBoxStyle.Critical, str2)
                Exit Sub
            End If

            ' The file's size in bytes and the time it was last written.
            dblLength = FileLen(strFileName)
            dtuAdded = FileDateTime(strFileName)
            strSQL = "Insert into HauptDokumente (FahrzeugID, Dateiname, Pfad, Dateigrösse, SpeicherdatumZeit, ZuletztAktualisiert) Values "
            ' Single quotes in the name and path are doubled, so a name such as "O'Brien.pdf"
            ' stays one SQL string literal.
            strSQL = strSQL & "(" & FahrzeugRec.Fields("ID").Value & ", '" & strName.Replace("'", "''") & "', '" & strPfad.Replace("'", "''") & "', " & dblLength & ", "
            ' SpeicherdatumZeit holds the current time in the fixed "dd.MM.yyyy HH:mm" form.
            ' ZuletztAktualisiert holds the file's write time in the Date's default text form.
            strSQL = strSQL & "'" & Now.ToString("dd.MM.yyyy HH:mm") & "', '" & dtuAdded & "')"

            Conn.Execute(strSQL)

            ' Reloading rebuilds every item, including the new one, rather than adding one item.
            LoadDokumente()
        End If

    End Sub

    ''' <summary>
    ''' Paints a document item as its icon at the item's top-left corner, with its text below the
    ''' icon.
    ''' </summary>
    Private Sub lvDokumente_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawListViewItemEventArgs) Handles lvDokumente.DrawItem
        If sender.Name = "lvDokumente" Then
            e.DrawBackground()

            ' iList is the same ImageList that LoadDokumente filled, so e.Item.ImageIndex points
            ' into it.
            iList = lvDokumente.SmallImageList

            Dim nSize As Size = iList.ImageSize
            Dim nOffset As Integer = 12

            Dim srcRect As Rectangle = New Rectangle(Point.Empty, nSize)
            ' The whole source image is drawn shrunk by 12 pixels each way. A 50x50 icon is
            ' painted at 38x38.
            Dim destRect As New Rectangle(New Point(e.Bounds.X, e.Bounds.Y), New System.Drawing.Size(nSize.Width - nOffset, nSize.Height - nOffset))

            e.Graphics.DrawImage(iList.Images(e.Item.ImageIndex), destRect,
                                srcRect, GraphicsUnit.Pixel)

            ' The text starts at x = 2 and y = the item's top + 50 - 12, which is just under the
            ' 38-pixel icon. It uses the form's Font.
            e.Graphics.DrawString(e.Item.Text, Font, Brushes.Black, 2, e.Bounds.Y + nSize.Height - nOffset)

        End If
    End Sub
#End Region

End Class
