''' <summary>
''' Dialog for one appointment (Termine) of one vehicle. The caller sets FahrzeugID, Sprache and fills
''' cmbTerminart; for an edit it also sets TerminID, IfLoadSelectedAppointment and bUpdate.
''' </summary>
Public Class frmTermine

    Public Property TerminID As Long
    Public Property FahrzeugID As Long
    ''' <summary>
    ''' True when Load shows the appointment named by TerminID.
    ''' </summary>
    Public Property IfLoadSelectedAppointment As Boolean
    ''' <summary>
    ''' False means the save button inserts a new row, True means it updates the row named by TerminID.
    ''' </summary>
    Public Property bUpdate As Boolean
    ''' <summary>
    ''' The language of the labels (the caller's cSettings.SprachID).
    ''' </summary>
    Public Property Sprache As Integer

    Private Sub frmTermine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FelderLeeren(Me)
        If IfLoadSelectedAppointment Then
            ShowTermin()
        Else
            dtpDatum.Value = Today
            dtpZeit.Value = Now
        End If
        cmdSpeichern.Text = MyNSLabels.GetItem(If(bUpdate, 250, 251), Sprache)
        If SpeichernGesperrt() Then cmdSpeichern.Enabled = False

        lblTerminart.Text = MyNSLabels.GetItem(80, Sprache)
        lblOrt.Text = MyNSLabels.GetItem(81, Sprache)
        lblDatum.Text = MyNSLabels.GetItem(82, Sprache)
        lblZeit.Text = MyNSLabels.GetItem(83, Sprache)
        lblKilometerstand.Text = MyNSLabels.GetItem(171, Sprache)
        lblBemerkungen.Text = MyNSLabels.GetItem(69, Sprache)
        cmdSchliessen.Text = MyNSLabels.GetItem(321, Sprache)
    End Sub

    Private Sub ShowTermin()
        Dim rs As ADODB.Recordset = LeseZeile("Termine", TerminID)
        If Not rs.EOF Then
            cmbTerminart.Text = FeldText(rs.Fields("Terminart").Value)
            txtOrt.Text = FeldText(rs.Fields("Ort").Value)
            txtKilometerstand.Text = FeldText(rs.Fields("Kilometerstand").Value)
            dtpDatum.Value = FeldDatum(rs.Fields("Datum").Value, "dd.MM.yyyy")
            dtpZeit.Value = FeldDatum(rs.Fields("Zeit").Value, "HH:mm")
            chkErledigt.Checked = FeldJaNein(rs.Fields("Erledigt").Value)
            txtBemerkungen.Text = FeldText(rs.Fields("Bemerkungen").Value)
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Insert and update bind the same values in the same order; the last "?" is the vehicle of a new row
    ''' or the ID of the row edited. Datum and Zeit are written as modMain.TermineAdd writes them.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim cmd As ADODB.Command
        Try
            If bUpdate = False Then
                cmd = NeuerBefehl("Insert Into Termine (Terminart, Ort, Kilometerstand, Datum, Zeit, Erledigt, Bemerkungen, FahrzeugID) Values (?, ?, ?, ?, ?, ?, ?, ?)")
            Else
                cmd = NeuerBefehl("Update Termine Set Terminart = ?, Ort = ?, Kilometerstand = ?, Datum = ?, Zeit = ?, Erledigt = ?, Bemerkungen = ? Where ID = ?")
            End If
            AddTextParameter(cmd, cmbTerminart.Text)
            AddTextParameter(cmd, txtOrt.Text)
            AddTextParameter(cmd, txtKilometerstand.Text)
            AddTextParameter(cmd, dtpDatum.Value.ToString("dd.MM.yyyy"))
            AddTextParameter(cmd, dtpZeit.Value.ToString("HH:mm"))
            AddCheckParameter(cmd, chkErledigt)
            AddTextParameter(cmd, txtBemerkungen.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(bUpdate, TerminID, FahrzeugID))
            cmd.Execute()
            If bUpdate = False Then TerminID = NeueID("Termine")

            ' The callers don't refresh the appointment lists, so the dialog does.
            Dim MyForm As frmMain = frmMain
            MyForm.ShowAllTermine()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' frmMain reads the appointment's ID as its own TerminID once the dialog has closed, to move the
    ''' calendar item. The add caller sets neither bUpdate nor TerminID, so the next opening starts anew.
    ''' </summary>
    Private Sub frmTermine_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim MyForm As frmMain = frmMain
        MyForm.TerminID = TerminID
        TerminID = 0
        bUpdate = False
        IfLoadSelectedAppointment = False
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtKilometerstand_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtKilometerstand.KeyPress
        ZahlTaste(e)
    End Sub

    Private Sub txtKilometerstand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKilometerstand.TextChanged
        NurZahlen(txtKilometerstand)
    End Sub
End Class
