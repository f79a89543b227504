''' <summary>
''' Dialog for one damage (Schäden) of one vehicle, with the position of its mark on the vehicle sketch.
''' The caller sets FahrzeugID, bUpdate and, for an edit, SchadenID before showing it, because Load reads them.
''' </summary>
Public Class frmSchadenDetails

    Public Property SchadenID As Long
    Public Property FahrzeugID As Long
    ''' <summary>
    ''' False means the save button inserts a new row, True means it updates the row named by SchadenID.
    ''' </summary>
    Public Property bUpdate As Boolean

    ' The mark's position in pixels of the sketch image, as clsMain.ShowSchädenMarkierungen draws it; -1 = no mark.
    Private MarkX As Integer = -1
    Private MarkY As Integer = -1

    Private Sub frmSchadenDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyForm As frmMain = frmMain
        FelderLeeren(Me)
        MainCLS.LoadFahrerCombo(FahrzeugID, cmbFahrer)
        ' ShowSchädenMarkierungen keeps the clean sketch in Tag and shows a marked copy.
        picSkizze.Image = If(MyForm.picMainSkizzen.Tag, MyForm.picMainSkizzen.Image)
        MarkX = -1
        MarkY = -1
        dtpBehobenAm.Checked = False
        If bUpdate Then
            cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
            ShowSchaden()
        Else
            cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
            txtNr.Text = NächsteNr("Schäden", FahrzeugID)
            dtpDatum.Value = Now
            dtpZeit.Value = Now
            cmbFahrer.Text = ""
        End If
        If SpeichernGesperrt() Then cmdSpeichern.Enabled = False

        Me.Text = MyNSLabels.GetItem(50, cSettings.SprachID)
        lblDatum.Text = MyNSLabels.GetItem(82, cSettings.SprachID)
        lblZeit.Text = MyNSLabels.GetItem(83, cSettings.SprachID)
        lblOrt.Text = MyNSLabels.GetItem(81, cSettings.SprachID)
        lblFahrer.Text = MyNSLabels.GetItem(174, cSettings.SprachID)
        lblKmStand.Text = MyNSLabels.GetItem(171, cSettings.SprachID)
        lblSchadenNr.Text = MyNSLabels.GetItem(176, cSettings.SprachID)
        lblBetrag.Text = MyNSLabels.GetItem(177, cSettings.SprachID)
        lblBehoben.Text = MyNSLabels.GetItem(178, cSettings.SprachID)
        lblBehobenAm.Text = MyNSLabels.GetItem(179, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(321, cSettings.SprachID)
    End Sub

    Private Sub ShowSchaden()
        Dim rs As ADODB.Recordset = LeseZeile("Schäden", SchadenID)
        If Not rs.EOF Then
            txtNr.Text = FeldText(rs.Fields("Nr").Value)
            dtpDatum.Value = FeldDatum(rs.Fields("Datum").Value, "yyyy-MM-dd")
            dtpZeit.Value = FeldDatum(rs.Fields("Zeit").Value, "HH:mm")
            txtOrt.Text = FeldText(rs.Fields("Ort").Value)
            cmbFahrer.Text = FeldText(rs.Fields("Fahrer").Value)
            txtKmStand.Text = FeldText(rs.Fields("KmStand").Value)
            txtSchadenNr.Text = FeldText(rs.Fields("SchadenNr").Value)
            txtBetrag.Text = FeldText(rs.Fields("Betrag").Value)
            chkBehoben.Checked = FeldJaNein(rs.Fields("Behoben").Value)
            ' Without a repair date the picker stays unticked, and Null is saved again.
            If FeldText(rs.Fields("BehobenAm").Value) <> "" Then
                dtpBehobenAm.Value = FeldDatum(rs.Fields("BehobenAm").Value, "yyyy-MM-dd")
                dtpBehobenAm.Checked = True
            End If
            txtBemerkungen.Text = FeldText(rs.Fields("Bemerkungen").Value)
            If FeldText(rs.Fields("MarkX").Value) <> "" Then
                MarkX = rs.Fields("MarkX").Value
                MarkY = rs.Fields("MarkY").Value
            End If
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Insert and update bind the same values in the same order; the last "?" is the vehicle of a new row
    ''' or the ID of the row edited. Datum and BehobenAm are kept as yyyy-MM-dd, Zeit as HH:mm.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim cmd As ADODB.Command
        Try
            If bUpdate = False Then
                cmd = NeuerBefehl("Insert Into Schäden (Nr, Datum, Zeit, Ort, Fahrer, KmStand, SchadenNr, Betrag, Behoben, BehobenAm, Bemerkungen, MarkX, MarkY, FahrzeugID) " &
                                  "Values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
            Else
                cmd = NeuerBefehl("Update Schäden Set Nr = ?, Datum = ?, Zeit = ?, Ort = ?, Fahrer = ?, KmStand = ?, SchadenNr = ?, Betrag = ?, Behoben = ?, " &
                                  "BehobenAm = ?, Bemerkungen = ?, MarkX = ?, MarkY = ? Where ID = ?")
            End If
            AddZahlParameter(cmd, txtNr)
            AddTextParameter(cmd, dtpDatum.Value.ToString("yyyy-MM-dd"))
            AddTextParameter(cmd, dtpZeit.Value.ToString("HH:mm"))
            AddTextParameter(cmd, txtOrt.Text)
            AddTextParameter(cmd, cmbFahrer.Text)
            AddZahlParameter(cmd, txtKmStand)
            AddTextParameter(cmd, txtSchadenNr.Text)
            AddZahlParameter(cmd, txtBetrag)
            AddCheckParameter(cmd, chkBehoben)
            If dtpBehobenAm.Checked Then
                AddTextParameter(cmd, dtpBehobenAm.Value.ToString("yyyy-MM-dd"))
            Else
                AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, DBNull.Value)
            End If
            AddTextParameter(cmd, txtBemerkungen.Text)
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(MarkX < 0, DBNull.Value, CObj(MarkX)))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(MarkX < 0, DBNull.Value, CObj(MarkY)))
            AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(bUpdate, SchadenID, FahrzeugID))
            cmd.Execute()

            ' The damage list and all the vehicle's marks are redrawn, as after a change of vehicle.
            Dim MyForm As frmMain = frmMain
            MainCLS.ShowSchäden(MyForm.lvSchäden)
            IsMain = True
            MainCLS.ShowSchädenMarkierungen(-10, MyForm.lvSchäden, MyForm.picMainSkizzen)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' The size of the sketch image that picSkizze shows stretched (its own size without an image).
    ''' </summary>
    Private Function BildGrösse() As Size
        If picSkizze.Image Is Nothing Then Return picSkizze.ClientSize
        Return picSkizze.Image.Size
    End Function

    ''' <summary>
    ''' A click on the sketch places the damage mark there.
    ''' </summary>
    Private Sub picSkizze_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSkizze.MouseClick
        MarkX = e.X * BildGrösse().Width \ picSkizze.ClientSize.Width
        MarkY = e.Y * BildGrösse().Height \ picSkizze.ClientSize.Height
        picSkizze.Invalidate()
    End Sub

    Private Sub picSkizze_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles picSkizze.Paint
        If MarkX >= 0 Then
            Dim x As Integer = MarkX * picSkizze.ClientSize.Width \ BildGrösse().Width
            Dim y As Integer = MarkY * picSkizze.ClientSize.Height \ BildGrösse().Height
            Using MyPen As New Pen(Color.Red, 2)
                e.Graphics.DrawEllipse(MyPen, x - 6, y - 6, 12, 12)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The driver items are DataRowViews of the vehicle's contacts; each shows, and is saved as Fahrer, as
    ''' "Vorname Nachname".
    ''' </summary>
    Private Sub cmbFahrer_Format(ByVal sender As Object, ByVal e As ListControlConvertEventArgs) Handles cmbFahrer.Format
        If TypeOf e.ListItem Is DataRowView Then e.Value = e.ListItem("Vorname") & " " & e.ListItem("Nachname")
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub Zahl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNr.KeyPress, txtKmStand.KeyPress, txtBetrag.KeyPress
        ZahlTaste(e)
    End Sub

    Private Sub Zahl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNr.TextChanged, txtKmStand.TextChanged, txtBetrag.TextChanged
        NurZahlen(sender)
    End Sub
End Class
