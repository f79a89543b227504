''' <summary>
''' Dialog for one repair (Reparaturen) of one vehicle and the paths of its documents (RepDokumente). The
''' caller sets FahrzeugID, bUpdate and, for an edit, ReparaturID before showing it, because Load reads them.
''' </summary>
Public Class frmReparaturen

    Public Property ReparaturID As Long
    Public Property FahrzeugID As Long
    ''' <summary>
    ''' False means the save button inserts a new row, True means it updates the row named by ReparaturID.
    ''' </summary>
    Public Property bUpdate As Boolean

    Private Sub frmReparaturen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FelderLeeren(Me)
        lstDokumente.Items.Clear()
        If bUpdate Then
            cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
            ShowReparatur()
        Else
            cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
            txtNr.Text = NächsteNr("Reparaturen", FahrzeugID)
            dtpDatum.Value = Today
        End If
        If SpeichernGesperrt() Then cmdSpeichern.Enabled = False

        Me.Text = MyNSLabels.GetItem(49, cSettings.SprachID)
        lblDatum.Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        lblBeleg.Text = MyNSLabels.GetItem(170, cSettings.SprachID)
        lblKmStand.Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        lblKosten.Text = MyNSLabels.GetItem(132, cSettings.SprachID)
        lblMwSt.Text = MyNSLabels.GetItem(133, cSettings.SprachID)
        lblTotal.Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        lblGarage.Text = MyNSLabels.GetItem(172, cSettings.SprachID)
        lblBezeichnung.Text = MyNSLabels.GetItem(154, cSettings.SprachID)
        pnlDokumente.CaptionText = MyNSLabels.GetItem(47, cSettings.SprachID)
        pnlDokumente.Refreshpanel()
        cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    Private Sub ShowReparatur()
        Dim rs As ADODB.Recordset = LeseZeile("Reparaturen", ReparaturID)
        If Not rs.EOF Then
            txtNr.Text = FeldText(rs.Fields("Nr").Value)
            dtpDatum.Value = FeldDatum(rs.Fields("Datum").Value, "yyyy-MM-dd")
            txtBeleg.Text = FeldText(rs.Fields("Beleg").Value)
            txtKmStand.Text = FeldText(rs.Fields("KmStand").Value)
            txtKosten.Text = FeldText(rs.Fields("Kosten").Value)
            txtMwSt.Text = FeldText(rs.Fields("MwSt").Value)
            txtTotal.Text = FeldText(rs.Fields("Total").Value)
            txtGarage.Text = FeldText(rs.Fields("Garage").Value)
            txtBezeichnung.Text = FeldText(rs.Fields("Bezeichnung").Value)
        End If
        rs.Close()

        ' Each document row holds the file name and its folder.
        Dim cmd As ADODB.Command = NeuerBefehl("Select Dokument, Pfad From RepDokumente Where RepID = ? Order By ID")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ReparaturID)
        rs = cmd.Execute()
        Do While Not rs.EOF
            lstDokumente.Items.Add(IO.Path.Combine(FeldText(rs.Fields("Pfad").Value), FeldText(rs.Fields("Dokument").Value)))
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' Insert and update bind the same values in the same order; the last "?" is the vehicle of a new row
    ''' or the ID of the row edited. Datum is kept as yyyy-MM-dd. The documents are then written anew from
    ''' the list under the repair's ID, which frmMain's repair delete removes with the repair.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim cmd As ADODB.Command
        Try
            If bUpdate = False Then
                cmd = NeuerBefehl("Insert Into Reparaturen (Nr, Datum, Beleg, KmStand, Kosten, MwSt, Total, Garage, Bezeichnung, FahrzeugID) " &
                                  "Values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
            Else
                cmd = NeuerBefehl("Update Reparaturen Set Nr = ?, Datum = ?, Beleg = ?, KmStand = ?, Kosten = ?, MwSt = ?, Total = ?, Garage = ?, " &
                                  "Bezeichnung = ? Where ID = ?")
            End If
            AddZahlParameter(cmd, txtNr)
            AddTextParameter(cmd, dtpDatum.Value.ToString("yyyy-MM-dd"))
            AddTextParameter(cmd, txtBeleg.Text)
            AddZahlParameter(cmd, txtKmStand)
            AddZahlParameter(cmd, txtKosten)
            AddZahlParameter(cmd, txtMwSt)
            AddZahlParameter(cmd, txtTotal)
            AddTextParameter(cmd, txtGarage.Text)
            AddTextParameter(cmd, txtBezeichnung.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(bUpdate, ReparaturID, FahrzeugID))
            cmd.Execute()
            ' From here on the row exists, so a second click updates it instead of inserting another.
            If bUpdate = False Then
                ReparaturID = NeueID("Reparaturen")
                bUpdate = True
            End If

            cmd = NeuerBefehl("Delete From RepDokumente Where RepID = ?")
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ReparaturID)
            cmd.Execute()
            For Each Pfad As String In lstDokumente.Items
                cmd = NeuerBefehl("Insert Into RepDokumente (RepID, Dokument, Pfad) Values (?, ?, ?)")
                AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ReparaturID)
                AddTextParameter(cmd, IO.Path.GetFileName(Pfad))
                AddTextParameter(cmd, IO.Path.GetDirectoryName(Pfad))
                cmd.Execute()
            Next

            Dim MyForm As frmMain = frmMain
            MainCLS.ShowReparaturen(MyForm.lvReparaturen, False, "", "")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdDokumentAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDokumentAdd.Click
        If ofdDokument.ShowDialog() = DialogResult.OK Then lstDokumente.Items.Add(ofdDokument.FileName)
    End Sub

    Private Sub cmdDokumentDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDokumentDelete.Click
        If lstDokumente.SelectedIndex >= 0 Then lstDokumente.Items.RemoveAt(lstDokumente.SelectedIndex)
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub Zahl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNr.KeyPress, txtKmStand.KeyPress, txtKosten.KeyPress, txtMwSt.KeyPress, txtTotal.KeyPress
        ZahlTaste(e)
    End Sub

    Private Sub Zahl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNr.TextChanged, txtKmStand.TextChanged, txtKosten.TextChanged, txtMwSt.TextChanged, txtTotal.TextChanged
        NurZahlen(sender)
    End Sub
End Class
