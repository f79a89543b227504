''' <summary>
''' Dialog for one refuelling (Tankdaten) of one vehicle. The caller sets FahrzeugID, Kennzeichen, bUpdate
''' and, for an edit, TankenID before showing it, because Load reads them.
''' </summary>
Public Class frmTankdatenDetails

    ''' <summary>
    ''' Read only when bUpdate is True: ShowTankdaten loads this row, and the Update statement binds
    ''' it as its last parameter.
    ''' </summary>
    Public Property TankenID As Long
    ''' <summary>
    ''' Scopes NächsteNr to this vehicle and is bound as the last parameter of an Insert, so the new
    ''' row belongs to the vehicle.
    ''' </summary>
    Public Property FahrzeugID As Long
    Public Property Kennzeichen As String
    ''' <summary>
    ''' False means the save button inserts a new row, True means it updates the row named by TankenID.
    ''' </summary>
    Public Property bUpdate As Boolean

    ''' <summary>
    ''' FelderLeeren runs first so that no text is left from an earlier opening. The fuel types are
    ''' then loaded before ShowTankdaten or the new-entry branch sets cmbTreibstoffart.Text.
    ''' </summary>
    Private Sub frmTankdatenDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FelderLeeren(Me)
        MainCLS.LoadTreibstoff(cmbTreibstoffart)
        If bUpdate Then
            cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
            ShowTankdaten()
        Else
            cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
            ' Numbers count per vehicle, not per table: if this vehicle's highest Nr is 7, the new
            ' entry gets 8, whatever other vehicles hold.
            txtNr.Text = NächsteNr("Tankdaten", FahrzeugID)
            dtpDatumZeit.Value = Now
            cmbTreibstoffart.Text = ""
            ' Capture date and time are set once here as text. On an edit they are read back and
            ' saved again unchanged, so they keep the first capture moment.
            txtErfassDatum.Text = Now.ToString("yyyy-MM-dd")
            txtErfassZeit.Text = Now.ToString("HH:mm")
        End If
        ' Applies to new entries and edits alike; the dialog still opens and shows the data, only
        ' saving is off.
        If SpeichernGesperrt() Then cmdSpeichern.Enabled = False

        Me.Text = MyNSLabels.GetItem(44, cSettings.SprachID) & " - " & Kennzeichen
        lblDatumZeit.Text = MyNSLabels.GetItem(112, cSettings.SprachID)
        lblKmStand.Text = MyNSLabels.GetItem(113, cSettings.SprachID)
        lblLiter.Text = MyNSLabels.GetItem(114, cSettings.SprachID)
        lblLiterpreis.Text = MyNSLabels.GetItem(115, cSettings.SprachID)
        lblRabatt.Text = MyNSLabels.GetItem(116, cSettings.SprachID)
        lblTotal.Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        lblMwStBeleg.Text = MyNSLabels.GetItem(118, cSettings.SprachID)
        lblTankstelle.Text = MyNSLabels.GetItem(119, cSettings.SprachID)
        lblTankOrt.Text = MyNSLabels.GetItem(120, cSettings.SprachID)
        lblTreibstoffart.Text = MyNSLabels.GetItem(121, cSettings.SprachID)
        lblKartennummer.Text = MyNSLabels.GetItem(122, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        lblErfassDatum.Text = MyNSLabels.GetItem(109, cSettings.SprachID)
        lblErfassZeit.Text = MyNSLabels.GetItem(110, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    ''' <summary>
    ''' When no row has TankenID, the boxes stay as FelderLeeren left them and the date picker keeps
    ''' its current value; the recordset is closed either way.
    ''' </summary>
    Private Sub ShowTankdaten()
        Dim rs As ADODB.Recordset = LeseZeile("Tankdaten", TankenID)
        If Not rs.EOF Then
            txtNr.Text = FeldText(rs.Fields("Nr").Value)
            ' Parsed with the same format that cmdSpeichern writes, so a saved time comes back to
            ' the minute.
            dtpDatumZeit.Value = FeldDatum(rs.Fields("DatumZeit").Value, "yyyy-MM-dd HH:mm")
            txtKmStand.Text = FeldText(rs.Fields("KmStand").Value)
            txtLiter.Text = FeldText(rs.Fields("Liter").Value)
            txtLiterpreis.Text = FeldText(rs.Fields("Literpreis").Value)
            txtRabatt.Text = FeldText(rs.Fields("Rabatt").Value)
            txtTotal.Text = FeldText(rs.Fields("Total").Value)
            ' The Yes/No field comes back as -1 or 0, and Null counts as unticked.
            chkMwStBeleg.Checked = FeldJaNein(rs.Fields("MwStBeleg").Value)
            txtTankstelle.Text = FeldText(rs.Fields("Tankstelle").Value)
            txtTankOrt.Text = FeldText(rs.Fields("TankOrt").Value)
            cmbTreibstoffart.Text = FeldText(rs.Fields("Treibstoffart").Value)
            txtKartennummer.Text = FeldText(rs.Fields("Kartennummer").Value)
            txtBemerkungen.Text = FeldText(rs.Fields("Bemerkungen").Value)
            txtErfassDatum.Text = FeldText(rs.Fields("ErfassDatum").Value)
            txtErfassZeit.Text = FeldText(rs.Fields("ErfassZeit").Value)
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Insert and update bind the same values in the same order; the last "?" is the vehicle of a new row
    ''' or the ID of the row edited. DatumZeit is kept as yyyy-MM-dd HH:mm, so a date range compares as text.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim cmd As ADODB.Command
        Try
            ' Both statements take 16 values, and the Add calls below feed either one.
            If bUpdate = False Then
                cmd = NeuerBefehl("Insert Into Tankdaten (Nr, DatumZeit, KmStand, Liter, Literpreis, Rabatt, Total, MwStBeleg, Tankstelle, TankOrt, " &
                                  "Treibstoffart, Kartennummer, Bemerkungen, ErfassDatum, ErfassZeit, FahrzeugID) Values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
            Else
                cmd = NeuerBefehl("Update Tankdaten Set Nr = ?, DatumZeit = ?, KmStand = ?, Liter = ?, Literpreis = ?, Rabatt = ?, Total = ?, MwStBeleg = ?, " &
                                  "Tankstelle = ?, TankOrt = ?, Treibstoffart = ?, Kartennummer = ?, Bemerkungen = ?, ErfassDatum = ?, ErfassZeit = ? Where ID = ?")
            End If
            ' The order of these calls must match the column order in both SQL texts. A new column
            ' needs a new "?" in both statements and an Add call at the same position.
            AddZahlParameter(cmd, txtNr)
            ' Seconds are dropped: a picker value of 14:05:37 is stored as "… 14:05".
            AddTextParameter(cmd, dtpDatumZeit.Value.ToString("yyyy-MM-dd HH:mm"))
            AddZahlParameter(cmd, txtKmStand)
            AddZahlParameter(cmd, txtLiter)
            AddZahlParameter(cmd, txtLiterpreis)
            AddZahlParameter(cmd, txtRabatt)
            AddZahlParameter(cmd, txtTotal)
            AddCheckParameter(cmd, chkMwStBeleg)
            AddTextParameter(cmd, txtTankstelle.Text)
            AddTextParameter(cmd, txtTankOrt.Text)
            AddTextParameter(cmd, cmbTreibstoffart.Text)
            AddTextParameter(cmd, txtKartennummer.Text)
            AddTextParameter(cmd, txtBemerkungen.Text)
            AddTextParameter(cmd, txtErfassDatum.Text)
            AddTextParameter(cmd, txtErfassZeit.Text)
            ' For an edit this is the row's ID for the Where clause; for a new row it is the
            ' vehicle for the FahrzeugID column.
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(bUpdate, TankenID, FahrzeugID))
            cmd.Execute()

            ' The fuel list and its totals are refreshed as frmMain refreshes them for a new date range.
            Dim MyForm As frmMain = frmMain
            ' The list is reloaded with the from and to dates that frmMain shows at this moment.
            MainCLS.UpdateTankdaten(MyForm.lvTankdaten, MyForm.dtpTankenDatumAb.Value, MyForm.dtpTankenDatumBis.Value)
            ' Runs after the reload, because the totals are taken from the list just refreshed.
            MainCLS.ViewTankenTotal(MyForm.lvTankdaten, MyForm.txtTankenTotalLiter, MyForm.txtTankenTotalPreis, MyForm.txtTankenTotalRabatt, MyForm.txtTankenTotalPreisTotal, MyForm.txtTankenVerbrauch)
            ' Reached only when the command and both refreshes succeeded.
            Me.Close()
        Catch ex As Exception
            ' A failed number conversion or database error lands here; the dialog stays open with
            ' the user's entries.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The six number boxes share one key filter: digits, the dot and backspace pass.
    ''' </summary>
    Private Sub Zahl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNr.KeyPress, txtKmStand.KeyPress, txtLiter.KeyPress, txtLiterpreis.KeyPress, txtRabatt.KeyPress, txtTotal.KeyPress
        ZahlTaste(e)
    End Sub

    ''' <summary>
    ''' Catches what the key filter cannot, such as pasted text: "12a" in any of these boxes is
    ''' cleared to "", which AddZahlParameter later saves as Null.
    ''' </summary>
    Private Sub Zahl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNr.TextChanged, txtKmStand.TextChanged, txtLiter.TextChanged, txtLiterpreis.TextChanged, txtRabatt.TextChanged, txtTotal.TextChanged
        NurZahlen(sender)
    End Sub
End Class
