''' <summary>
''' Maintains the rows of the ReifenLagerorte table from a list view, letting the user add, rename
''' and delete entries through the shared Conn connection. Each change runs one SQL statement, then
''' MainCLS.showReifenLagerorte refills the list from the table and frmReifenDetails.LoadDetailDaten
''' is called so that form reloads its data. Column 0 of each list row holds the row ID and column 1
''' the Lagerorte text. Edit and delete act on the first selected row, so their buttons start
''' disabled and are enabled only while a row is selected.
''' </summary>
Public Class frmReifenLagerorte

    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub frmReifenLagerorte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainCLS.showReifenLagerorte(Me.lvReifenLagerorte)
        Me.cmdDeleteReifenLagerort.Enabled = False
        Me.cmdEditReifenLagerort.Enabled = False

        ' Captions come from MyNSLabels by label ID for the language in cSettings.SprachID, so the
        ' form follows the configured language.
        Me.Text = MyNSLabels.GetItem(333, cSettings.SprachID)
        Me.lvReifenLagerorte.Columns.Item(1).Text = MyNSLabels.GetItem(334, cSettings.SprachID)
        Me.cmdSchliessen.Text = MyNSLabels.GetItem(12, cSettings.SprachID)
    End Sub

    Private Sub cmdEditReifenLagerort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditReifenLagerort.Click
        Dim ID As Integer = CInt(Me.lvReifenLagerorte.SelectedItems.Item(0).SubItems(0).Text)
        Dim alterLagerort As String = Me.lvReifenLagerorte.SelectedItems.Item(0).SubItems(1).Text
        Dim neueLagerort As String
        Dim sSQL As String
        Dim strMsg As String
        Dim strTitle As String

        strMsg = MyNSLabels.GetItem(335, cSettings.SprachID)
        strTitle = MyNSLabels.GetItem(336, cSettings.SprachID)
        ' The current text is offered as the default; InputBox returns an empty string on Cancel,
        ' which skips the update.
        neueLagerort = InputBox(strMsg, strTitle, alterLagerort)
        If neueLagerort <> "" Then
            Me.lvReifenLagerorte.SelectedItems.Item(0).SubItems(1).Text = neueLagerort
            ' Doubling each single quote keeps the entered text inside one SQL string literal, so
            ' a name such as O'Hara is stored as typed.
            sSQL = "Update ReifenLagerorte Set Lagerorte = '" & Replace(neueLagerort, "'", "''") & "' Where ID = " & CStr(ID)
            Conn.Execute(sSQL)
            ' The list is reloaded from the table after the update, so the direct edit of the row
            ' above is replaced by the stored values.
            MainCLS.showReifenLagerorte(Me.lvReifenLagerorte)
            frmReifenDetails.LoadDetailDaten()
        End If
    End Sub

    Private Sub cmdAddReifenLagerort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddReifenLagerort.Click
        Dim neueLagerort As String
        Dim strMsg As String
        Dim strTitle As String
        Dim sSQL As String
        Dim rs As ADODB.Recordset

        strMsg = MyNSLabels.GetItem(337, cSettings.SprachID)
        strTitle = MyNSLabels.GetItem(338, cSettings.SprachID)
        neueLagerort = InputBox(strMsg, strTitle)
        If neueLagerort <> "" Then
            ' Looks up an existing row with the same text first, so entering a name already in the
            ' table adds no duplicate; the list is refreshed either way.
            sSQL = "Select ID From ReifenLagerorte Where Lagerorte = '" & Replace(neueLagerort, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = True Then
                sSQL = "Insert Into ReifenLagerorte (Lagerorte) Values ('" & Replace(neueLagerort, "'", "''") & "')"
                Conn.Execute(sSQL)
            End If
            rs.Close()
            rs = Nothing
            MainCLS.showReifenLagerorte(Me.lvReifenLagerorte)
            frmReifenDetails.LoadDetailDaten()
        Else
            Dim strMessage As String
            Dim strMessageEnde As String
            Dim strMsgCaption As String
            strMessage = MyNSLabels.GetItem(339, cSettings.SprachID)
            strMessageEnde = MyNSLabels.GetItem(340, cSettings.SprachID)
            strMsgCaption = MyNSLabels.GetItem(220, cSettings.SprachID)
            ' Reached only when the input is empty, so the message is the two label texts joined
            ' around an empty name.
            MsgBox(strMessage & " " & neueLagerort & strMessageEnde, MsgBoxStyle.Information, strMsgCaption)
        End If
    End Sub

    Private Sub cmdDeleteReifenLagerort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteReifenLagerort.Click
        Dim ID As Long = CLng(Me.lvReifenLagerorte.SelectedItems.Item(0).SubItems(0).Text)
        Dim strTextContent As String
        Dim strTextTitle As String
        Dim sSQL As String

        ' The row is removed locally before the delete and the list is then reloaded, so the view
        ' reflects the table afterwards.
        Me.lvReifenLagerorte.SelectedItems.Item(0).Remove()
        sSQL = "Delete From ReifenLagerorte Where ID = " & CStr(ID)
        Conn.Execute(sSQL)
        MainCLS.showReifenLagerorte(Me.lvReifenLagerorte)
        strTextContent = MyNSLabels.GetItem(341, cSettings.SprachID)
        strTextTitle = MyNSLabels.GetItem(220, cSettings.SprachID)
        MsgBox(strTextContent, MsgBoxStyle.Information, strTextTitle)
        frmReifenDetails.LoadDetailDaten()
    End Sub

    Private Sub lvReifenLagerorte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvReifenLagerorte.SelectedIndexChanged
        ' Edit and delete read SelectedItems.Item(0), so keeping their buttons enabled only while
        ' a row is selected keeps that index valid.
        If Me.lvReifenLagerorte.SelectedItems.Count > 0 Then
            Me.cmdDeleteReifenLagerort.Enabled = True
            Me.cmdEditReifenLagerort.Enabled = True
        Else
            Me.cmdDeleteReifenLagerort.Enabled = False
            Me.cmdEditReifenLagerort.Enabled = False
        End If
    End Sub


End Class
