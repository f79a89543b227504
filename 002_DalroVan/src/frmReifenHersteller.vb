''' <summary>
''' Lets the user list, add, rename and delete rows of the ReifenHersteller table in a list view,
''' where the first column holds the ID and the second holds the name. Each change runs SQL on Conn,
''' then reloads the list through MainCLS.ShowReifenHersteller and calls
''' frmReifenDetails.LoadDetailDaten so that form picks up the change. Edit and Delete are enabled
''' only while an item is selected, and their handlers rely on this when they read SelectedItems(0).
''' Captions and messages come from MyNSLabels by numeric ID in the language cSettings.SprachID.
''' </summary>
Public Class frmReifenHersteller

    Private Sub frmReifenHersteller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both buttons stay disabled until an item is selected, because their handlers read
        ' SelectedItems(0) without checking for one.
        cmdEditReifenHersteller.Enabled = False
        cmdDeleteReifenHersteller.Enabled = False
        MainCLS.ShowReifenHersteller(Me.lvReifenHersteller)
        Me.Text = MyNSLabels.GetItem(326, cSettings.SprachID)
        lvReifenHersteller.Columns(1).Text = MyNSLabels.GetItem(17, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(12, cSettings.SprachID)
    End Sub


    Private Sub cmdAddReifenHersteller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddReifenHersteller.Click
        Dim strNeuerReifenHersteller As String
        Dim strSQL As String
        Dim rsReifenHersteller As ADODB.Recordset
        Dim inpMessage As String = MyNSLabels.GetItem(327, cSettings.SprachID)
        Dim inpTitle As String = MyNSLabels.GetItem(328, cSettings.SprachID)

        ' InputBox returns an empty string both when the user cancels and when nothing is typed,
        ' so both cases end at the check below.
        strNeuerReifenHersteller = InputBox(inpMessage, inpTitle)
        If strNeuerReifenHersteller = "" Then
            Dim Msg1 As String = MyNSLabels.GetItem(329, cSettings.SprachID)
            Dim Msg2 As String = MyNSLabels.GetItem(330, cSettings.SprachID)
            Dim Msg3 As String = MyNSLabels.GetItem(220, cSettings.SprachID)
            ' The name is always empty at this point, so the text shown is just Msg1, a space and
            ' Msg2.
            MsgBox(Msg1 & " " & strNeuerReifenHersteller & Msg2, MsgBoxStyle.Information, Msg3)
            Exit Sub
        End If
        ' Doubling single quotes keeps a name such as O'Neil inside one SQL literal as O''Neil.
        Dim strSQLWert As String = Replace(strNeuerReifenHersteller, "'", "''")
        strSQL = "Select ID From ReifenHersteller Where Hersteller = '" & strSQLWert & "'"
        rsReifenHersteller = New ADODB.Recordset
        rsReifenHersteller.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF means no row has exactly this name, so a name that already exists is not inserted
        ' again, and the list is still reloaded.
        If rsReifenHersteller.EOF Then
            strSQL = "Insert Into ReifenHersteller (Hersteller) Values ('" & strSQLWert & "')"
            Conn.Execute(strSQL)
        End If
        rsReifenHersteller.Close()
        rsReifenHersteller = Nothing
        MainCLS.ShowReifenHersteller(Me.lvReifenHersteller)
        ' Im Reifendetail Reifenhersteller aufrufen
        With frmReifenDetails
            .LoadDetailDaten()
        End With
    End Sub

    Private Sub cmdEditReifenHersteller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditReifenHersteller.Click
        Dim strReifenHersteller As String
        Dim strNeuerReifenHersteller As String
        Dim intReifenHerstellerID As Integer
        Dim strSQL As String
        ' The text of the ID column is converted implicitly to Integer.
        intReifenHerstellerID = lvReifenHersteller.SelectedItems(0).SubItems(0).Text
        strReifenHersteller = lvReifenHersteller.SelectedItems(0).SubItems(1).Text
        Dim inpMessage As String = MyNSLabels.GetItem(331, cSettings.SprachID)
        ' The current name is used as the title of the prompt.
        strNeuerReifenHersteller = InputBox(inpMessage, strReifenHersteller)
        If strNeuerReifenHersteller = "" Then
            Exit Sub
        End If
        ' The list item is changed before the database update, and the reload afterwards rebuilds
        ' the list from the table anyway.
        lvReifenHersteller.SelectedItems(0).SubItems(1).Text = strNeuerReifenHersteller
        ' Unlike adding, renaming does not check whether the new name already exists.
        strSQL = "Update ReifenHersteller Set Hersteller = '" & Replace(strNeuerReifenHersteller, "'", "''") & "' Where ID = " & intReifenHerstellerID
        Conn.Execute(strSQL)
        MainCLS.ShowReifenHersteller(Me.lvReifenHersteller)
        ' Im Reifendetail Reifenhersteller aufrufen
        With frmReifenDetails
            .LoadDetailDaten()
        End With
    End Sub

    Private Sub cmdDeleteReifenHersteller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteReifenHersteller.Click
        Dim lngID As Long
        Dim strSQL As String
        lngID = lvReifenHersteller.SelectedItems(0).SubItems(0).Text
        ' The item is removed from the list before the row is deleted. The reload then fills the
        ' list again from the table.
        lvReifenHersteller.SelectedItems(0).Remove()
        strSQL = "Delete From ReifenHersteller Where ID = " & lngID
        Conn.Execute(strSQL)
        MainCLS.ShowReifenHersteller(Me.lvReifenHersteller)
        Dim Msg1 As String = MyNSLabels.GetItem(332, cSettings.SprachID)
        Dim Msg2 As String = MyNSLabels.GetItem(220, cSettings.SprachID)
        MsgBox(Msg1, MsgBoxStyle.Information, Msg2)
        ' Im Reifendetail Reifenhersteller aufrufen
        With frmReifenDetails
            .LoadDetailDaten()
        End With
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub lvReifenHersteller_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReifenHersteller.SelectedIndexChanged
        ' Keeps Edit and Delete enabled only while at least one item is selected.
        If lvReifenHersteller.SelectedItems.Count > 0 Then
            cmdEditReifenHersteller.Enabled = True
            cmdDeleteReifenHersteller.Enabled = True
        Else
            cmdEditReifenHersteller.Enabled = False
            cmdDeleteReifenHersteller.Enabled = False
        End If
    End Sub
End Class
