' Event handlers for the main form's vehicle detail views: panel switching, per-list delete
' buttons, and dialogs for adding or editing contacts, appointments, trips, fuel entries, costs,
' keys, tyres, repairs and damage. Most add and edit handlers read the current vehicle's ID, and
' sometimes its number plate, from the binding source's current row and pass them to a dialog.
' Delete handlers run a SQL DELETE through the shared ADODB connection and then either reload the
' list through MainCLS or remove the list item directly. Appointment handlers also keep the
' in-memory calendar items in _items in step with the Termine table and call PlaceItems after
' changing them.
Imports System.Globalization
Imports ADODB
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.Calendar
Imports System.Drawing.Drawing2D
Imports System.Linq
Imports System.Runtime
Imports System.Web.UI.WebControls

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to the repairs view. Each of these view handlers shows exactly one detail panel and
    ''' checks exactly one ribbon command, so adding a new panel means adding its Visible and
    ''' Checked lines to every such handler. The navigator's add, delete and save buttons are
    ''' disabled while these views are shown.
    ''' </summary>
    Private Sub cmdReparaturen_Click(sender As Object, e As EventArgs) Handles cmdReparaturen.Click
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
        pnlReifen.Visible = False
        pnlReparaturen.Visible = True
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
        cmdReparaturen.Checked = True
        cmdSchäden.Checked = False
        cmdReifen.Checked = False
        cmdKalender.Checked = False
    End Sub
    ''' <summary>
    ''' Same switching pattern as the repairs handler, with only the damage panel visible and only
    ''' its command checked.
    ''' </summary>
    Private Sub cmdSchäden_Click(sender As Object, e As EventArgs) Handles cmdSchäden.Click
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
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = True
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
        cmdSchäden.Checked = True
        cmdReifen.Checked = False
        cmdKalender.Checked = False
    End Sub
    ''' <summary>
    ''' Same switching pattern, with only the calendar panel visible and only its command checked.
    ''' </summary>
    Private Sub cmdKalender_Click(sender As Object, e As EventArgs) Handles cmdKalender.Click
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
        pnlReifen.Visible = False
        pnlReparaturen.Visible = False
        pnlSchäden.Visible = False
        pnlKalender.Visible = True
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
        cmdReifen.Checked = False
        cmdKalender.Checked = True
    End Sub
    ''' <summary>
    ''' frmKontakt is the shared default instance, so its properties keep their values between
    ''' openings. OpenKontaktID is reset to 0 after the dialog closes so that the values set here,
    ''' new mode with no ID, do not carry over.
    ''' </summary>
    Private Sub cmdAddKontakt_Click(sender As Object, e As EventArgs) Handles cmdAddKontakt.Click
        With frmKontakt
            .NewFlag = True
            .OpenKontaktID = 0
            frmKontakt.ShowDialog()
            .OpenKontaktID = 0
        End With
    End Sub
    ''' <summary>
    ''' The contact list is rebuilt whenever either filter combo changes; UpdateKontakte receives
    ''' only the list view.
    ''' </summary>
    Private Sub cmbFilterAktive_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilterAktive.SelectedIndexChanged
        MainCLS.UpdateKontakte(lvKontakte)
    End Sub

    Private Sub cmbKontaktGruppe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKontaktGruppe.SelectedIndexChanged
        MainCLS.UpdateKontakte(lvKontakte)
    End Sub

    ''' <summary>
    ''' Reloads the model-series combo for the chosen manufacturer. Any exception is only printed to
    ''' the debug output, so the combos can be left unchanged without the user being told.
    ''' </summary>
    Private Sub cmbHersteller_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHersteller.SelectedIndexChanged
        Try
            ' SelectedIndex is -1 when the combo is cleared, and there is then no row to read.
            If cmbHersteller.SelectedIndex = -1 Then Exit Sub

            ' The selected item is read late-bound through its Row, and column 0 of that row is
            ' stored as the manufacturer ID in SelHersteller.
            SelHersteller = CInt(cmbHersteller.SelectedItem.Row.ItemArray(0))
            MainCLS.LoadBaureihe(cmbBaureihe, SelHersteller)
            ' The old series text is cleared so that a series from the previous manufacturer is
            ' not left in the box after the reload.
            cmbBaureihe.Text = ""
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The contact ID is held in the list item's Tag. With NewFlag False the dialog opens in edit
    ''' mode for that ID.
    ''' </summary>
    Private Sub lvKontakte_DoubleClick(sender As Object, e As EventArgs) Handles lvKontakte.DoubleClick
        With frmKontakt
            .OpenKontaktID = CLng(lvKontakte.SelectedItems(0).Tag)
            .NewFlag = False
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared, so the delete button goes
    ''' back to disabled when nothing is selected. The handlers below follow the same pattern for
    ''' their own lists.
    ''' </summary>
    Private Sub lvKontakte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvKontakte.SelectedIndexChanged
        If lvKontakte.SelectedItems.Count > 0 Then
            cmdDeleteKontakt.Enabled = True
        Else
            cmdDeleteKontakt.Enabled = False
        End If
    End Sub
    Private Sub lvÜbrigeKosten_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvÜbrigeKosten.SelectedIndexChanged
        If lvÜbrigeKosten.SelectedItems.Count > 0 Then
            cmdDeleteÜbrigeKosten.Enabled = True
        Else
            cmdDeleteÜbrigeKosten.Enabled = False
        End If
    End Sub

    Private Sub lvTermine_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvTermine.SelectedIndexChanged
        If lvTermine.SelectedItems.Count > 0 Then
            cmdDeleteTermin.Enabled = True
        Else
            cmdDeleteTermin.Enabled = False
        End If
    End Sub
    Private Sub LVFahrtenbuch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LVFahrtenbuch.SelectedIndexChanged
        If LVFahrtenbuch.SelectedItems.Count > 0 Then
            cmdDeleteFahrtenbuchItem.Enabled = True
        Else
            cmdDeleteFahrtenbuchItem.Enabled = False
        End If
    End Sub
    Private Sub lvTankdaten_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvTankdaten.SelectedIndexChanged
        If lvTankdaten.SelectedItems.Count > 0 Then
            cmdDeleteTankItem.Enabled = True
        Else
            cmdDeleteTankItem.Enabled = False
        End If
    End Sub
    Private Sub lvSchlüssel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSchlüssel.SelectedIndexChanged
        If lvSchlüssel.SelectedItems.Count > 0 Then
            cmdSchlüsselDelete.Enabled = True
        Else
            cmdSchlüsselDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Besides toggling the delete button, this runs on every selection change, including a change
    ''' to no selection. It clears IsMain, redraws the damage markers on picMainSkizzen from
    ''' lvSchäden, and then refreshes the damage details, in that order.
    ''' </summary>
    Private Sub lvSchäden_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSchäden.SelectedIndexChanged
        If lvSchäden.SelectedItems.Count > 0 Then
            cmdSchadenDelete.Enabled = True
        Else
            cmdSchadenDelete.Enabled = False
        End If

        IsMain = False
        MainCLS.ShowSchädenMarkierungen(-10, lvSchäden, picMainSkizzen)
        MainCLS.ShowSchadenDetails()
    End Sub
    ''' <summary>
    ''' Opens the selected appointment in the dialog for update. Afterwards it re-reads the row from
    ''' Termine and moves or creates the matching calendar item so the calendar shows the saved
    ''' values.
    ''' </summary>
    Private Sub lvTermine_DoubleClick(sender As Object, e As EventArgs) Handles lvTermine.DoubleClick
        Dim rsTermine As ADODB.Recordset
        Dim Sql As String
        Dim Datum As Date
        Dim StartAlt As Date
        Dim EndeAlt As Date
        Dim DatumEnde As Date
        Dim Diff As Long
        Dim Bez As String = ""
        Dim AppFound As Boolean

        With frmTermine
            If lvTermine.SelectedItems.Count > 0 Then
                ' The first column of the list row holds the appointment ID that the dialog loads.
                .TerminID = lvTermine.SelectedItems(0).SubItems(0).Text
                .FahrzeugID = CType(BS.Current, DataRowView)!ID
                .IfLoadSelectedAppointment = True
                .bUpdate = True
                .Sprache = cSettings.SprachID
                MainCLS.LoadTerminart(.cmbTerminart)
                .ShowDialog()


                ' Inside the With block, the unqualified TerminID is the form's own member, not
                ' the dialog's property. A value of 0 skips the calendar update and shows message
                ' 520 instead.
                If TerminID <> 0 Then
                    Sql = "Select * From Termine Where ID = " & TerminID
                    rsTermine = New ADODB.Recordset
                    rsTermine.Open(Sql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    If Not rsTermine.EOF Then
                        ' The Datum and Zeit fields are joined into one string and converted to a
                        ' Date. The default end is 30 minutes after that start and is used only
                        ' for a newly created calendar item.
                        Datum = rsTermine.Fields("Datum").Value & " " & rsTermine.Fields("Zeit").Value
                        DatumEnde = DateAdd("n", 30, Datum)
                        Bez = rsTermine.Fields("Terminart").Value & " " & rsTermine.Fields("Ort").Value
                    End If
                    rsTermine.Close()
                    rsTermine = Nothing

                    AppFound = False

                    ' Every calendar item whose ExtID matches is moved and keeps its old length.
                    ' For example, an item from 09:00 to 10:30 has a Diff of 90 minutes; if the
                    ' stored start is now 14:00, it becomes 14:00 to 15:30.
                    For Each Appointment As CalendarItem In _items
                        If Appointment.ExtID = TerminID Then
                            StartAlt = Appointment.StartDate
                            EndeAlt = Appointment.EndDate
                            Diff = DateDiff(DateInterval.Minute, StartAlt, EndeAlt)
                            Appointment.StartDate = Datum
                            Appointment.EndDate = DateAdd(DateInterval.Minute, Diff, Datum)
                            Appointment.Text = Bez
                            AppFound = True
                        End If
                    Next

                    ' Diff is set only inside the loop when a match is found. In this branch it is
                    ' therefore still 0, so the new item ends at DatumEnde, 30 minutes after its
                    ' start.
                    If Not AppFound Then
                        Dim ci As New CalendarItem(Calendar)

                        ' The vehicle ID goes into Tag and the appointment ID into ExtID. The
                        ' ExtID is the key that the update loop above and the delete handler use
                        ' to find this item again.
                        ci.Tag = FahrzeugID
                        ci.ExtID = TerminID
                        VerbindeKalenderTermin(ci)
                        ci.StartDate = Datum
                        If Diff <> 0 Then
                            ci.EndDate = DateAdd(DateInterval.Minute, Diff, Datum)
                        Else
                            ci.EndDate = DatumEnde
                        End If

                        ci.Text = Bez

                        ' Add to collection.
                        _items.Add(ci)
                    End If

                    ' Called after _items has changed, in both the update and the add case.
                    PlaceItems()
                Else
                    MsgBox(MyNSLabels.GetItem(520, cSettings.SprachID), MsgBoxStyle.Information, MyNSLabels.GetItem(220, cSettings.SprachID))
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' The Tag is a semicolon-separated string whose first field is the cost ID. For example, a tag
    ''' of "17;…" opens cost 17. The vehicle ID and number plate come from the binding source's
    ''' current vehicle row.
    ''' </summary>
    Private Sub lvÜbrigeKosten_DoubleClick(sender As Object, e As EventArgs) Handles lvÜbrigeKosten.DoubleClick
        With frmÜbrigeKostenDetails
            .ÜbrigeKostenID = CLng(Split(lvÜbrigeKosten.SelectedItems(0).Tag, ";")(0))
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Kennzeichen = CType(BS.Current, DataRowView)!Kennzeichen
            .bUpdate = True
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Opens the appointment dialog for the current vehicle. It then asks (message 521) whether to
    ''' add the appointment to the calendar, whatever way the dialog was closed.
    ''' </summary>
    Private Sub cmdAddTermin_Click(sender As Object, e As EventArgs) Handles cmdAddTermin.Click
        Dim Antwort As Microsoft.VisualBasic.MsgBoxResult

        With frmTermine
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Sprache = cSettings.SprachID
            MainCLS.LoadTerminart(.cmbTerminart)
            .ShowDialog()

            Antwort = MsgBox(MyNSLabels.GetItem(521, cSettings.SprachID), MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
                                         MyNSLabels.GetItem(522, cSettings.SprachID))

            If Antwort = MsgBoxResult.Yes Then
                AdAppointToKalender()
            End If

        End With
    End Sub

    ''' <summary>
    ''' bUpdate False opens the dialog in new-entry mode, unlike the double-click handlers, which
    ''' set it True. The same holds for the add handlers below; some of them also pass the number
    ''' plate.
    ''' </summary>
    Private Sub cmdAddFahrt_Click(sender As Object, e As EventArgs) Handles cmdAddFahrt.Click
        With frmFahrten
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Kennzeichen = CType(BS.Current, DataRowView)!Kennzeichen
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub
    Private Sub cmdAddTankDaten_Click(sender As Object, e As EventArgs) Handles cmdAddTankDaten.Click
        With frmTankdatenDetails
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Kennzeichen = CType(BS.Current, DataRowView)!Kennzeichen
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdAddKosten_Click(sender As Object, e As EventArgs) Handles cmdAddKosten.Click
        With frmÜbrigeKostenDetails
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Kennzeichen = CType(BS.Current, DataRowView)!Kennzeichen
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub
    Private Sub cmdSchlüsselAdd_Click(sender As Object, e As EventArgs) Handles cmdSchlüsselAdd.Click
        With frmSchlüssel
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .Kennzeichen = CType(BS.Current, DataRowView)!Kennzeichen
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdAddReifen_Click(sender As Object, e As EventArgs) Handles cmdAddReifen.Click
        With frmReifenDetails
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub
    Private Sub cmdRepAddNew_Click(sender As Object, e As EventArgs) Handles cmdRepAddNew.Click
        With frmReparaturen
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub
    Private Sub cmdSchadenAdd_Click(sender As Object, e As EventArgs) Handles cmdSchadenAdd.Click
        With frmSchadenDetails
            .FahrzeugID = CType(BS.Current, DataRowView)!ID
            .bUpdate = False
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Deletes the selected contact after a yes/no prompt. Column 5 of the row supplies the name
    ''' used in the prompt and in the confirmation. Any exception, including one from a missing
    ''' selection, is shown in a message box titled "Fehler".
    ''' </summary>
    Private Sub cmdDeleteKontakt_Click(sender As Object, e As EventArgs) Handles cmdDeleteKontakt.Click
        Dim KontaktID As Long
        Dim Antwort As MsgBoxResult
        Dim Sql As String
        Dim KontaktName As String

        Try
            KontaktID = CLng(lvKontakte.SelectedItems(0).Tag)
            KontaktName = lvKontakte.SelectedItems(0).SubItems(5).Text

            Antwort = MsgBox(MyNSLabels.GetItem(195, cSettings.SprachID) & " " & KontaktName & MyNSLabels.GetItem(196, cSettings.SprachID),
                         vbQuestion + vbYesNo, MyNSLabels.GetItem(197, cSettings.SprachID))

            If Antwort = vbYes Then
                ' Documents that reference the contact through KontaktID are deleted before the
                ' contact row itself, so no Dokumente row is left pointing at a removed ID.
                Sql = "Delete From Dokumente Where KontaktID = " & KontaktID
                Conn.Execute(Sql)
                Sql = "Delete From Kontakte Where ID = " & KontaktID
                Conn.Execute(Sql)
                ' The list is reloaded from the database rather than only removing the row, so the
                ' current filters still apply.
                MainCLS.UpdateKontakte(lvKontakte)

                MsgBox(MyNSLabels.GetItem(198, cSettings.SprachID) & " " & KontaktName & MyNSLabels.GetItem(199, cSettings.SprachID),
                MsgBoxStyle.Information, MyNSLabels.GetItem(200, cSettings.SprachID))
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub
    ''' <summary>
    ''' TerminID is the form's shared member. It is set here from the first column so that the
    ''' calendar lookup below uses the deleted appointment's ID. Column 3 supplies the date shown in
    ''' the prompt.
    ''' </summary>
    Private Sub cmdDeleteTermin_Click(sender As Object, e As EventArgs) Handles cmdDeleteTermin.Click
        Dim Antwort As MsgBoxResult
        Dim Sql As String
        Dim TerminDatum As String

        If lvTermine.SelectedItems.Count = 0 Then Exit Sub
        TerminDatum = lvTermine.SelectedItems(0).SubItems(3).Text
        TerminID = lvTermine.SelectedItems(0).Text
        If lvTermine.SelectedItems.Count > 0 Then
            Antwort = MsgBox(MyNSLabels.GetItem(201, cSettings.SprachID) & " " & TerminDatum & MyNSLabels.GetItem(196, cSettings.SprachID),
                        vbQuestion + vbYesNo, MyNSLabels.GetItem(202, cSettings.SprachID))
            If Antwort = vbYes Then
                Sql = "Delete From Termine Where ID = " & TerminID
                Conn.Execute(Sql)
                ' The appointment list is refreshed right after the database delete. Removing the
                ' item from the calendar is a separate, optional second question.
                ShowAllTermine()

                Antwort = MsgBox(MyNSLabels.GetItem(523, cSettings.SprachID) & " " & MyNSLabels.GetItem(524, cSettings.SprachID),
                        vbQuestion + vbYesNo, MyNSLabels.GetItem(525, cSettings.SprachID))

                If Antwort = vbYes Then
                    ' The loop runs over a ToList copy, so calling Remove on _items does not
                    ' change the collection being enumerated. Message 526 is shown once for each
                    ' matching item removed.
                    For Each Appointment As CalendarItem In _items.ToList()
                        If Appointment.ExtID = TerminID Then
                            _items.Remove(Appointment)
                            MsgBox(MyNSLabels.GetItem(526, cSettings.SprachID),
                        vbInformation, MyNSLabels.GetItem(220, cSettings.SprachID))
                        End If
                    Next
                    PlaceItems()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The confirmation text is built from columns 1 and 3 of the selected row. The ID comes from
    ''' the first column; CLng throws if that text is not numeric, and this happens before anything
    ''' is deleted.
    ''' </summary>
    Private Sub cmdDeleteÜbrigeKosten_Click(sender As Object, e As EventArgs) Handles cmdDeleteÜbrigeKosten.Click
        Dim Antwort As MsgBoxResult
        Dim Sql As String
        Dim KostenText As String
        If lvÜbrigeKosten.SelectedItems.Count > 0 Then
            KostenText = lvÜbrigeKosten.SelectedItems(0).SubItems(1).Text & " " & lvÜbrigeKosten.SelectedItems(0).SubItems(3).Text
            Antwort = MsgBox(MyNSLabels.GetItem(203, cSettings.SprachID) & " " & KostenText & MyNSLabels.GetItem(196, cSettings.SprachID),
                        vbQuestion + vbYesNo, MyNSLabels.GetItem(204, cSettings.SprachID))
            If Antwort = vbYes Then
                Sql = "Delete From Übrigekosten where ID = " & CLng(lvÜbrigeKosten.SelectedItems(0).Text)
                Conn.Execute(Sql)
                ' The list is reloaded for the range given by the two date pickers, so the deleted
                ' row disappears and the other rows stay filtered as before.
                MainCLS.UpdateÜbrigeKosten(lvÜbrigeKosten, dtpStartDatum.Text, dtpBisDatum.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Column 1 supplies the trip number shown in the prompt, and the item's own text is the record
    ''' ID. After the delete, only the list item is removed, with no reload from the database.
    ''' </summary>
    Private Sub cmdDeleteFahrtenbuchItem_Click(sender As Object, e As EventArgs) Handles cmdDeleteFahrtenbuchItem.Click
        Dim Antwort As MsgBoxResult
        Dim Sql As String
        Dim FBNr As Integer
        Dim FBText As String

        FBNr = CInt(LVFahrtenbuch.SelectedItems(0).SubItems(1).Text)
        FBText = MyNSLabels.GetItem(205, cSettings.SprachID) & " " & CStr(FBNr) & MyNSLabels.GetItem(196, cSettings.SprachID)

        Antwort = MsgBox(FBText, vbQuestion + vbYesNo, MyNSLabels.GetItem(206, cSettings.SprachID))
        If Antwort = vbYes Then
            Sql = "Delete From Fahrtenbuch Where ID = " & CLng(LVFahrtenbuch.SelectedItems(0).Text)
            Conn.Execute(Sql)
            LVFahrtenbuch.SelectedItems(0).Remove()
            MsgBox(MyNSLabels.GetItem(207, cSettings.SprachID), vbInformation, MyNSLabels.GetItem(208, cSettings.SprachID))
        End If
    End Sub
    ''' <summary>
    ''' Uses the same column layout as the trip list. Here the list and the totals are reloaded
    ''' after the prompt whether or not the user confirmed.
    ''' </summary>
    Private Sub cmdDeleteTankItem_Click(sender As Object, e As EventArgs) Handles cmdDeleteTankItem.Click
        Dim Antwort As MsgBoxResult
        Dim Sql As String
        Dim TankNr As Integer
        Dim TankText As String

        TankNr = CInt(lvTankdaten.SelectedItems(0).SubItems(1).Text)
        TankText = MyNSLabels.GetItem(209, cSettings.SprachID) & " " & CStr(TankNr) & MyNSLabels.GetItem(196, cSettings.SprachID)

        Antwort = MsgBox(TankText, vbQuestion + vbYesNo, MyNSLabels.GetItem(210, cSettings.SprachID))
        If Antwort = vbYes Then
            Sql = "Delete From Tankdaten Where ID = " & CLng(lvTankdaten.SelectedItems(0).Text)
            Conn.Execute(Sql)
            lvTankdaten.SelectedItems(0).Remove()
            MsgBox(MyNSLabels.GetItem(211, cSettings.SprachID), vbInformation, MyNSLabels.GetItem(212, cSettings.SprachID))
        End If
        MainCLS.UpdateTankdaten(lvTankdaten, dtpTankenDatumAb.Text, dtpTankenDatumBis.Text)
        ' The totals are recomputed from the reloaded list, so they must come after
        ' UpdateTankdaten to reflect the deletion.
        MainCLS.ViewTankenTotal(lvTankdaten, txtTankenTotalLiter, txtTankenTotalPreis, txtTankenTotalRabatt, txtTankenTotalPreisTotal, txtTankenVerbrauch)
    End Sub

End Class
