' Part of the main form that lists the vehicles, keeps the vehicle list and the binding source BS
' in step, and switches the form between its panels. LoadAllLogo runs one query on Fahrzeuge and
' one Hersteller lookup per vehicle over the shared connection Conn, then adds one list row per
' vehicle in query order. A click on that list uses the row index as BS.Position, which moves the
' bound detail controls; LoadImageFromPath then reads the manufacturer and plate from those
' controls, and the contact list is refreshed through MainCLS. cmdSaveImage stores a chosen
' picture path in Fahrzeuge under the current plate. The view handlers show one panel, hide the
' rest and set which ribbon command is checked.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills lvFahrzeuge with one row per vehicle, showing its manufacturer logo. A vehicle whose
    ''' manufacturer has no row in Hersteller is listed without logo, so list positions match the
    ''' vehicle order.
    ''' </summary>
    Public Sub LoadAllLogo()
        ' The outer recordset stays open for the whole loop, while each lookup recordset is opened
        ' and closed once per vehicle.
        Dim rstHersteller As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        Dim strHerstellerLogo As String
        Dim strSQL As String

        ' No Order By is given, so the list order is the order the database returns;
        ' lvFahrzeuge_Click treats a row index as a BS position and relies on the two orders
        ' matching.
        strSQL = "Select Hersteller, Baureihe, Kennzeichen From Fahrzeuge"
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        Do While Not rs.EOF
            rstHersteller = New ADODB.Recordset
            ' Appending "" turns a DBNull manufacturer into an empty string before Replace runs.
            ' Doubling single quotes keeps a name such as x'y as one literal: the query gets
            ' 'x''y'.
            strSQL = "Select * From Hersteller Where Hersteller = '" & Replace(rs.Fields("Hersteller").Value & "", "'", "''") & "'"
            rstHersteller.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Only the first matching Hersteller row is read, so a duplicate manufacturer name
            ' still gives one list row.
            If Not rstHersteller.EOF Then
                strHerstellerLogo = rstHersteller.Fields("Logo").Value
                lstviewItem = New ListViewItem(Application.StartupPath + "\Hersteller\" + strHerstellerLogo)
                ' Every logo is shown in the shared image list at 50x40 pixels, whatever its file
                ' size.
                lstviewItemImageList.ImageSize = New Size(50, 40)
                lvFahrzeuge.SmallImageList = lstviewItemImageList
                lvFahrzeuge.Alignment = ListViewAlignment.Left
                ' Images.Add returns the new image's position, so the item points at its own logo.
                ' A logo used by two vehicles is added twice. A missing or unreadable file throws
                ' here and stops the loading of the rest of the list.
                lstviewItem.ImageIndex = lstviewItemImageList.Images.Add(System.Drawing.Image.FromFile(lstviewItem.Text.Replace("\"c, IO.Path.DirectorySeparatorChar)), Color.Transparent)
                lstviewItem.Text = rstHersteller.Fields("Hersteller").Value & vbCrLf & rs.Fields("Baureihe").Value
                ' The Tag keeps the three values joined with semicolons, for example "A;B;C" for
                ' manufacturer A, model B and plate C. A value that contains a semicolon would add
                ' an extra field.
                lstviewItem.Tag = rstHersteller.Fields("Hersteller").Value & ";" & rs.Fields("Baureihe").Value & ";" & rs.Fields("Kennzeichen").Value
                lvFahrzeuge.Items.Add(lstviewItem)
                lvFahrzeuge.Columns(0).Text = "Fahrzeuge"
            Else
                ' The fallback row has no image, but its text and Tag are built the same way, so
                ' the rows stay one per vehicle.
                lvFahrzeuge.Items.Add(New ListViewItem(CStr(rs.Fields("Hersteller").Value & vbCrLf & rs.Fields("Baureihe").Value)) With {.Tag = rs.Fields("Hersteller").Value & ";" & rs.Fields("Baureihe").Value & ";" & rs.Fields("Kennzeichen").Value})
            End If

            ' The lookup recordset is closed before the next vehicle, so only one lookup is open
            ' at a time.
            rstHersteller.Close()
            rstHersteller = Nothing
            rs.MoveNext()
        Loop
        rs.Close()

    End Sub

#Region "*** Form Movement ***"

    ''' <summary>
    ''' Starts a new vehicle. Adding another one stays disabled until txtKennzeichen_Leave sees a
    ''' plate.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        BindingNavSave.Enabled = True
        ' NeuesFahrzeug marks the row now being edited as a new vehicle rather than an existing
        ' one.
        NeuesFahrzeug = True
        BindingNavigatorAddNewItem.Enabled = False
        ' An empty row of BS for the detail controls; Save_data inserts it.
        BS.AddNew()
        ' AddNew places the row at the end, so the position is set to Count - 1 to show the empty
        ' row in the bound controls.
        BS.Position = BS.Count - 1


        BindingNavSave.Enabled = True

        ' The detail fields, the appointment button and the picture button are unlocked so the new
        ' vehicle can be entered.
        cmbHersteller.Enabled = True
        cmbBaureihe.Enabled = True
        cmbKlasse.Enabled = True
        txtFarbe.Enabled = True
        cmbAufbau.Enabled = True
        cmbTüren.Enabled = True
        cmbAnzahlSitzplätze.Enabled = True
        cmbTreibstoffart.Enabled = True
        txtHubraum.Enabled = True
        txtLeistung.Enabled = True
        txtLeergewicht.Enabled = True
        txtGesamtgewicht.Enabled = True
        txtLänge.Enabled = True
        txtBreite.Enabled = True
        txtHöhe.Enabled = True
        txtBemerkungen.Enabled = True
        txtKennzeichen.Enabled = True
        txtStammnummer.Enabled = True
        cmbMotorArt.Enabled = True
        cmbGetriebeart.Enabled = True
        txtBaujahr.Enabled = True
        txtAnschaffungsjahr.Enabled = True
        txtGarantie.Enabled = True
        DTPickerZulassung.Enabled = True
        cmbZulassungsart.Enabled = True
        cmdAddTermin.Enabled = True
        cmdSaveImage.Enabled = True

    End Sub

    ''' <summary>
    ''' Clicking empty space leaves the selection count at zero, so BS keeps its position; the
    ''' picture and contacts are still reloaded for the current vehicle.
    ''' </summary>
    Private Sub lvFahrzeuge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFahrzeuge.Click
        If lvFahrzeuge.SelectedIndices.Count > 0 Then
            ' The list index is used directly as the BS position, which holds only while both keep
            ' one row per vehicle in the same order.
            BS.Position = lvFahrzeuge.SelectedIndices(0)
            ' Appointments are refreshed only when the position has changed.
            MainCLS.ShowTermine(lvTermine)
        End If

        LoadImageFromPath()

        'Kontakte aktualisieren
        MainCLS.UpdateKontakte(lvKontakte)

    End Sub

    ''' <summary>
    ''' Reads the manufacturer and plate from the bound controls, so it must run after BS.Position
    ''' is set, or it loads the previous vehicle's picture.
    ''' </summary>
    Private Function LoadImageFromPath()
        ' BildPfad is a form-level value that keeps the last looked-up path after this method
        ' returns.
        BildPfad = MainCLS.LoadBild(cmbHersteller.Text, txtKennzeichen.Text)
        ' The old picture is cleared first, so a vehicle without a stored path shows an empty box
        ' instead of the previous vehicle's picture; disposed, it frees its file.
        picFahrzeug.Image?.Dispose()
        picFahrzeug.Image = Nothing
        If BildPfad <> "" Then
            ' FromFile keeps the file open while the image is shown; the Dispose on the next call
            ' closes it.
            picFahrzeug.Image = System.Drawing.Image.FromFile(BildPfad)
        End If
    End Function


    ''' <summary>
    ''' Moves only the list selection one row up; row 0 stays selected. With nothing selected,
    ''' SelectedIndices(0) throws and the empty Catch makes the click do nothing.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        Try
            ' Setting Selected on a list row does not raise the list's Click event, so BS.Position
            ' is not changed here.
            If lvFahrzeuge.SelectedIndices(0) > 0 Then
                lvFahrzeuge.Items(lvFahrzeuge.SelectedIndices(0) - 1).Selected = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves the list selection one row down. As in the Previous handler, a failed index lookup,
    ''' including one with no selection, is swallowed by the empty Catch.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click
        Try
            If lvFahrzeuge.SelectedIndices(0) + 1 > lvFahrzeuge.Items.Count Then
                lvFahrzeuge.Items(lvFahrzeuge.Items.Count - 1).Selected = True
            Else
                lvFahrzeuge.Items(lvFahrzeuge.SelectedIndices(0) + 1).Selected = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs at least one row in lvFahrzeuge, and this handler has no Try around the index.
    ''' </summary>
    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        lvFahrzeuge.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Count - 1 is the last row, so an empty list gives index -1 and throws.
    ''' </summary>
    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click
        lvFahrzeuge.Items(lvFahrzeuge.Items.Count - 1).Selected = True
    End Sub

    ''' <summary>
    ''' The key code is read as a character: the top-row digit keys have the codes of "0" to "9" and
    ''' pass. Any other key shows the language-specific message from MyNSLabels and then removes the
    ''' last character of the text. The Gesamtgewicht, Länge, Breite and Höhe handlers below repeat
    ''' this check.
    ''' </summary>
    Private Sub txtLeergewicht_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLeergewicht.KeyDown
        If Not IsNumeric(Convert.ToChar(e.KeyValue)) Then
            Dim sMessageBoxText As String = MyNSLabels.GetItem(189, cSettings.SprachID)
            Dim sMessageBoxCaption As String = MyNSLabels.GetItem(190, cSettings.SprachID)
            MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
            txtLeergewicht.Text = txtLeergewicht.Text.Substring(0, txtLeergewicht.Text.Length - 1)
        End If
    End Sub


    Private Sub txtGesamtgewicht_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGesamtgewicht.KeyDown
        If Not IsNumeric(Convert.ToChar(e.KeyValue)) Then
            Dim sMessageBoxText As String = MyNSLabels.GetItem(189, cSettings.SprachID)
            Dim sMessageBoxCaption As String = MyNSLabels.GetItem(190, cSettings.SprachID)
            MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
            txtGesamtgewicht.Text = txtGesamtgewicht.Text.Substring(0, txtGesamtgewicht.Text.Length - 1)
        End If
    End Sub

    Private Sub txtLänge_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLänge.KeyDown
        If Not IsNumeric(Convert.ToChar(e.KeyValue)) Then
            Dim sMessageBoxText As String = MyNSLabels.GetItem(189, cSettings.SprachID)
            Dim sMessageBoxCaption As String = MyNSLabels.GetItem(190, cSettings.SprachID)
            MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
            txtLänge.Text = txtLänge.Text.Substring(0, txtLänge.Text.Length - 1)
        End If
    End Sub

    Private Sub txtBreite_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBreite.KeyDown
        If Not IsNumeric(Convert.ToChar(e.KeyValue)) Then
            Dim sMessageBoxText As String = MyNSLabels.GetItem(189, cSettings.SprachID)
            Dim sMessageBoxCaption As String = MyNSLabels.GetItem(190, cSettings.SprachID)
            MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
            txtBreite.Text = txtBreite.Text.Substring(0, txtBreite.Text.Length - 1)
        End If
    End Sub


    Private Sub txtHöhe_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHöhe.KeyDown
        If Not IsNumeric(Convert.ToChar(e.KeyValue)) Then
            Dim sMessageBoxText As String = MyNSLabels.GetItem(189, cSettings.SprachID)
            Dim sMessageBoxCaption As String = MyNSLabels.GetItem(190, cSettings.SprachID)
            MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
            txtHöhe.Text = txtHöhe.Text.Substring(0, txtHöhe.Text.Length - 1)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a picture for the current vehicle, shows it and stores its path. The row
    ''' to update is found by the plate in txtKennzeichen, not by BS.
    ''' </summary>
    Private Sub cmdSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveImage.Click
        Dim strFileName As String
        Dim strSQL As String
        ' Only FileExists is used from the scripting runtime here. A cancelled dialog keeps the last
        ' file's name, so it leaves here and nothing is stored.
        Dim fso As New Scripting.FileSystemObject

        If dlgImageOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
        strFileName = dlgImageOpen.FileName

        ' The box is cleared before the file is checked, so a rejected picture leaves it empty
        ' rather than showing the old one.
        picFahrzeug.Image = Nothing
        If fso.FileExists(strFileName) Then
            picFahrzeug.Image = Nothing
            Dim img As Image = Image.FromFile(strFileName)
            ' A picture wider than 600 or taller than 800 is refused: 500x700 is taken, 700x500 is not.
            If img.Width > 600 Or img.Height > 800 Then
                Dim sMessageBoxText As String = MyNSLabels.GetItem(191, cSettings.SprachID)
                Dim sMessageBoxCaption As String = MyNSLabels.GetItem(192, cSettings.SprachID)
                MsgBox(sMessageBoxText, MsgBoxStyle.Critical, sMessageBoxCaption)
                ' A rejected image is disposed so that its file is not kept open.
                img.Dispose()
                Exit Sub
            End If
            picFahrzeug.Image = img

            ' The path is stored as chosen and the image is not copied, so the picture disappears
            ' from the form if the file is later moved. Single quotes in the path and plate are
            ' doubled as in LoadAllLogo.
            strSQL = "Update Fahrzeuge Set FahrzeugImagePfad = '" & Replace(strFileName, "'", "''") & "' Where Kennzeichen = '" & Replace(txtKennzeichen.Text, "'", "''") & "'"
            Conn.Execute(strSQL)
        End If

        ' This message is reached after a stored picture; an oversize picture leaves the method
        ' before it.
        Dim sMessageBoxText2 As String = MyNSLabels.GetItem(193, cSettings.SprachID)
        Dim sMessageBoxCaption2 As String = MyNSLabels.GetItem(194, cSettings.SprachID)
        MsgBox(sMessageBoxText2, MsgBoxStyle.Information, sMessageBoxCaption2)

    End Sub

    ''' <summary>
    ''' Re-enables adding a vehicle once the plate field holds text; leaving the field empty keeps
    ''' the button disabled after BindingNavigatorAddNewItem_Click.
    ''' </summary>
    Private Sub txtKennzeichen_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKennzeichen.Leave
        If txtKennzeichen.Text <> "" Then
            BindingNavigatorAddNewItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves first and only then unlocks the controls through SetControlsEnabled.
    ''' </summary>
    Private Sub BindingNavSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavSave.Click
        Save_data()
        SetControlsEnabled(True)
    End Sub

    Private Sub BindingNavDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavDelete.Click
        Delete_Data()
    End Sub

#End Region

    ''' <summary>
    ''' The same MainCLS routine fills both lists, so both views show the same appointment data.
    ''' </summary>
    Public Sub ShowAllTermine()
        'Anzeige der Termine im Reigister "Termine"
        MainCLS.ShowTermine(lvTermine)
        'Anzeige der Termine im Dashboard des Reiters "Übersicht"
        MainCLS.ShowTermine(lvDashboardTermine)
    End Sub

    ''' <summary>
    ''' Opens the registration form modally, so the main form waits until it is closed.
    ''' </summary>
    Private Sub mnuEditionBestellwebsite2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditionBestellwebsite2.Click

        frmRegistration.ShowDialog()

    End Sub

    ''' <summary>
    ''' The vehicle view is the only view in this file that shows lvFahrzeuge and enables add,
    ''' delete and save. Each view handler sets every panel, toolbar and check state itself, so a
    ''' new panel needs a line in each handler.
    ''' </summary>
    Private Sub cmdFahrzeugBasisdaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFahrzeugBasisdaten.Click

        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = True
        FahrzeugBasis.Visible = True
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        ' Add is re-enabled here even if a new vehicle is still waiting for its plate.
        BindingNavigatorAddNewItem.Enabled = True
        BindingNavDelete.Enabled = True
        BindingNavSave.Enabled = True


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = True
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    ''' <summary>
    ''' The overview also hides the navigator and the bottom menu strip, because it has no current
    ''' record to move through or edit.
    ''' </summary>
    Private Sub RibCmdÜbersicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibCmdÜbersicht.Click

        BNNAvigator.Visible = False
        mnuStripBottom.Visible = False
        PanelÜbersicht.Visible = True
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        ' Add, delete and save are disabled outside the vehicle view, so edits made there cannot
        ' be triggered from another panel.
        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = True
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    ''' <summary>
    ''' The contact, tyre, logbook, fuel, cost, key and document views below keep the navigator
    ''' visible but disable editing through it, and each one checks only its own ribbon command.
    ''' </summary>
    Private Sub cmdKontakte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontakte.Click

        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        ' Contacts are refreshed on each vehicle click in lvFahrzeuge_Click, not when this panel
        ' opens.
        PnlKontakte.Visible = True
        FahrzeugBasis.Visible = False
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = True
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    Private Sub cmdReifen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReifen.Click

        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        ' The tyre panel is shown without reloading any data here.
        pnlReifen.Visible = True
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False

        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = True
        cmdKalender.Checked = False
    End Sub

    Private Sub cmdFahrtenbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFahrtenbuch.Click
        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        ' The logbook panel is shown without reloading any data here.
        pnlFahrtenbuch.Visible = True
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False

        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = True
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    Private Sub cmdTanken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTanken.Click
        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        ' The fuel panel is shown without reloading any data here.
        PNLTankdaten.Visible = True
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = True
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    Private Sub cmdKosten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKosten.Click
        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        ' The cost panel is shown without reloading any data here.
        pnlÜbrigeKosten.Visible = True
        pnlSchlüssel.Visible = False
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = True
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    Private Sub cmdSchlüssel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchlüssel.Click
        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        ' The key panel is shown without reloading any data here.
        pnlSchlüssel.Visible = True
        pnlDokumente.Visible = False
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = True
        cmdDokumente.Checked = False
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

    Private Sub cmdDokumente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDokumente.Click
        BNNAvigator.Visible = True
        mnuStripBottom.Visible = True
        PanelÜbersicht.Visible = False
        lvFahrzeuge.Visible = False
        FahrzeugBasis.Visible = False
        PnlKontakte.Visible = False
        pnlFahrtenbuch.Visible = False
        PNLTankdaten.Visible = False
        pnlÜbrigeKosten.Visible = False
        pnlSchlüssel.Visible = False
        ' The document panel is shown without reloading any data here.
        pnlDokumente.Visible = True
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = False


        BindingNavigatorAddNewItem.Enabled = False
        BindingNavDelete.Enabled = False
        BindingNavSave.Enabled = False


        RibCmdÜbersicht.Checked = False
        cmdFahrzeugBasisdaten.Checked = False
        cmdFahrtenbuch.Checked = False
        cmdTanken.Checked = False
        cmdKosten.Checked = False
        cmdSchlüssel.Checked = False
        cmdDokumente.Checked = True
        cmdKontakte.Checked = False
        cmdReparaturen.Checked = False
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False

    End Sub

End Class
