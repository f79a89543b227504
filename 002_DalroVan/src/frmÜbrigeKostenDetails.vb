''' <summary>
''' Dialog for one other cost (Übrigekosten) of one vehicle. The caller sets FahrzeugID, Kennzeichen, bUpdate
''' and, for an edit, ÜbrigeKostenID before showing it, because Load reads them.
''' </summary>
Public Class frmÜbrigeKostenDetails

    Public Property ÜbrigeKostenID As Long
    Public Property FahrzeugID As Long
    Public Property Kennzeichen As String
    ''' <summary>
    ''' False means the save button inserts a new row, True means it updates the row named by ÜbrigeKostenID.
    ''' </summary>
    Public Property bUpdate As Boolean

    Private Sub frmÜbrigeKostenDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FelderLeeren(Me)
        LoadKostenarten()
        dtpIntervallBis.Checked = False
        If bUpdate Then
            cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
            ShowKosten()
        Else
            cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
            txtNr.Text = NächsteNr("Übrigekosten", FahrzeugID)
            dtpDatum.Value = Today
        End If
        If SpeichernGesperrt() Then cmdSpeichern.Enabled = False

        Me.Text = MyNSLabels.GetItem(45, cSettings.SprachID) & " - " & Kennzeichen
        lblDatum.Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        lblKostenart.Text = MyNSLabels.GetItem(131, cSettings.SprachID)
        lblKosten.Text = MyNSLabels.GetItem(132, cSettings.SprachID)
        lblMwSt.Text = MyNSLabels.GetItem(133, cSettings.SprachID)
        lblTotal.Text = MyNSLabels.GetItem(117, cSettings.SprachID)
        lblIntervall.Text = MyNSLabels.GetItem(134, cSettings.SprachID)
        lblIntervallBis.Text = MyNSLabels.GetItem(135, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(123, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    ''' <summary>
    ''' The cost types that frmSettings maintains (table KostenArten); another text can still be typed.
    ''' </summary>
    Private Sub LoadKostenarten()
        Dim rs As New ADODB.Recordset
        cmbKostenart.Items.Clear()
        rs.Open("Select KostenArt From KostenArten Order By KostenArt", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            cmbKostenart.Items.Add(FeldText(rs.Fields("KostenArt").Value))
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub ShowKosten()
        Dim rs As ADODB.Recordset = LeseZeile("Übrigekosten", ÜbrigeKostenID)
        If Not rs.EOF Then
            txtNr.Text = FeldText(rs.Fields("Nr").Value)
            dtpDatum.Value = FeldDatum(rs.Fields("Datum").Value, "yyyy-MM-dd")
            cmbKostenart.Text = FeldText(rs.Fields("Kostenart").Value)
            txtKosten.Text = FeldText(rs.Fields("Kosten").Value)
            txtMwSt.Text = FeldText(rs.Fields("MwSt").Value)
            txtTotal.Text = FeldText(rs.Fields("Total").Value)
            cmbIntervall.Text = FeldText(rs.Fields("Intervall").Value)
            ' Without an end date the picker stays unticked, and Null is saved again.
            If FeldText(rs.Fields("IntervallBis").Value) <> "" Then
                dtpIntervallBis.Value = FeldDatum(rs.Fields("IntervallBis").Value, "yyyy-MM-dd")
                dtpIntervallBis.Checked = True
            End If
            txtBemerkungen.Text = FeldText(rs.Fields("Bemerkungen").Value)
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Insert and update bind the same values in the same order; the last "?" is the vehicle of a new row
    ''' or the ID of the row edited. Dates are kept as yyyy-MM-dd, so a date range compares as text.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim cmd As ADODB.Command
        Try
            If bUpdate = False Then
                cmd = NeuerBefehl("Insert Into Übrigekosten (Nr, Datum, Kostenart, Kosten, MwSt, Total, Intervall, IntervallBis, Bemerkungen, FahrzeugID) " &
                                  "Values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
            Else
                cmd = NeuerBefehl("Update Übrigekosten Set Nr = ?, Datum = ?, Kostenart = ?, Kosten = ?, MwSt = ?, Total = ?, Intervall = ?, IntervallBis = ?, " &
                                  "Bemerkungen = ? Where ID = ?")
            End If
            AddZahlParameter(cmd, txtNr)
            AddTextParameter(cmd, dtpDatum.Value.ToString("yyyy-MM-dd"))
            AddTextParameter(cmd, cmbKostenart.Text)
            AddZahlParameter(cmd, txtKosten)
            AddZahlParameter(cmd, txtMwSt)
            AddZahlParameter(cmd, txtTotal)
            AddTextParameter(cmd, cmbIntervall.Text)
            If dtpIntervallBis.Checked Then
                AddTextParameter(cmd, dtpIntervallBis.Value.ToString("yyyy-MM-dd"))
            Else
                AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, DBNull.Value)
            End If
            AddTextParameter(cmd, txtBemerkungen.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(bUpdate, ÜbrigeKostenID, FahrzeugID))
            cmd.Execute()

            ' The cost list is refreshed for the date range that frmMain shows.
            Dim MyForm As frmMain = frmMain
            MainCLS.UpdateÜbrigeKosten(MyForm.lvÜbrigeKosten, MyForm.dtpStartDatum.Value, MyForm.dtpBisDatum.Value)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub Zahl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNr.KeyPress, txtKosten.KeyPress, txtMwSt.KeyPress, txtTotal.KeyPress
        ZahlTaste(e)
    End Sub

    Private Sub Zahl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNr.TextChanged, txtKosten.TextChanged, txtMwSt.TextChanged, txtTotal.TextChanged
        NurZahlen(sender)
    End Sub
End Class
