''' <summary>
''' Maintains the occasion table Anlässe through a list view, adding, renaming and deleting rows by
''' building SQL strings and running them on the shared connection Conn. On load, MainCLS fills the
''' list, and the edit and delete buttons stay disabled until a row is selected. The selection
''' handler re-enables them, which is what lets the edit and delete handlers read the first selected
''' item. After an add, the occasion combo box on frmFahrten is reloaded so that both lists stay in
''' step.
''' </summary>
Public Class frmAnlassliste
    Private Sub cmdAddAnlass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAnlass.Click
        Dim strSQL As String
        Dim rs As ADODB.Recordset
        Dim itm As ListViewItem
        Dim AnlassID As Long
        Dim Anlass As String
        Dim fm As frmFahrten

        ' A blank entry or a cancelled box returns an empty string, which ends the handler without
        ' touching the database.
        Anlass = InputBox("Anlass eingeben", "Anlässe")
        If Anlass = "" Then Exit Sub

        ' Single quotes are doubled, so Kid's Day becomes 'Kid''s Day' inside the SQL literal. An
        ' existing match stops the insert, so no duplicate name is added.
        strSQL = "Select ID From Anlässe Where Anlass = '" & Replace(Anlass, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = True Then
            strSQL = "Insert Into Anlässe (Anlass) Values ('" & Replace(Anlass, "'", "''") & "')"
            Conn.Execute(strSQL)
        Else
            ' The occasion is listed already.
            rs.Close()
            Exit Sub
        End If

        rs.Close()
        rs = Nothing

        ' The inserted row is taken as the first one in descending ID order, and only that row is
        ' appended to the list instead of reloading it.
        strSQL = "Select * From Anlässe Order by ID Desc"
        rs = New ADODB.Recordset
        rs.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = False Then
            AnlassID = rs.Fields("ID").Value
            itm = lvAnlässe.Items.Add(AnlassID)
            itm.SubItems.Add(rs.Fields("Anlass").Value)
        End If

        rs.Close()
        rs = Nothing

        ' frmFahrten here is the form's default instance, so its combo box is refreshed to include
        ' the new occasion.
        fm = frmFahrten
        MainCLS.LoadAnlässeCMB(fm.cmbAnlass)
    End Sub

    Private Sub frmAnlassliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainCLS.LoadAnlässeLv(lvAnlässe)
        cmdEditAnlass.Enabled = False
        cmdDeleteAnlass.Enabled = False

        ' Captions and balloon tips are fetched by label number in the language chosen by
        ' cSettings.SprachID.
        Me.Text = MyNSLabels.GetItem(228, cSettings.SprachID)
        lblAnlässeListe.Text = MyNSLabels.GetItem(229, cSettings.SprachID)
        lvAnlässe.Text = MyNSLabels.GetItem(230, cSettings.SprachID)
        BTT.SetBalloonText(cmdAddAnlass, MyNSLabels.GetItem(231, cSettings.SprachID))
        BTT.SetBalloonText(cmdEditAnlass, MyNSLabels.GetItem(232, cSettings.SprachID))
        BTT.SetBalloonText(cmdDeleteAnlass, MyNSLabels.GetItem(233, cSettings.SprachID))
        BTT.Title = MyNSLabels.GetItem(220, cSettings.SprachID)
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub cmdEditAnlass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditAnlass.Click
        Dim strSQL As String
        Dim Anlass As String
        Dim AnlassID As Long
        Dim Meldung As String
        Dim Titel As String

        ' Column 0 holds the ID and column 1 the name, matching how the list is filled, and the ID
        ' text is converted implicitly to Long.
        AnlassID = lvAnlässe.SelectedItems.Item(0).SubItems(0).Text

        Anlass = lvAnlässe.SelectedItems.Item(0).SubItems(1).Text

        Meldung = MyNSLabels.GetItem(232, cSettings.SprachID)
        Titel = MyNSLabels.GetItem(234, cSettings.SprachID)
        Anlass = InputBox(Meldung, Titel, Anlass)

        If Anlass = "" Then Exit Sub

        lvAnlässe.SelectedItems.Item(0).SubItems(1).Text = Anlass

        strSQL = "Update Anlässe Set Anlass = '" & Replace(Anlass, "'", "''") & "' Where ID = " & AnlassID
        Conn.Execute(strSQL)
    End Sub

    Private Sub lvAnlässe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvAnlässe.SelectedIndexChanged
        ' Both buttons follow whether any row is selected, so edit and delete only run with a
        ' selection present.
        cmdEditAnlass.Enabled = lvAnlässe.SelectedItems.Count > 0
        cmdDeleteAnlass.Enabled = lvAnlässe.SelectedItems.Count > 0
    End Sub

    Private Sub cmdDeleteAnlass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAnlass.Click
        Dim strSQL As String
        Dim AnlassID As Long

        AnlassID = lvAnlässe.SelectedItems.Item(0).SubItems(0).Text
        ' The list item is removed first, the row is then deleted by its numeric ID, and a
        ' confirmation from label 235 is shown.
        lvAnlässe.SelectedItems.Item(0).Remove()

        strSQL = "Delete From Anlässe Where ID = " & AnlassID
        Conn.Execute(strSQL)
        Dim Meldung, Titel As String
        Meldung = MyNSLabels.GetItem(235, cSettings.SprachID)
        Titel = MyNSLabels.GetItem(220, cSettings.SprachID)

        MsgBox(Meldung, MsgBoxStyle.Information, Titel)
    End Sub

End Class
