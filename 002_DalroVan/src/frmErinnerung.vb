''' <summary>
''' Shows the calendar items from the shared _items collection whose reminder is due, and lets the
''' user dismiss or snooze them. TerminErinnerungen rebuilds the list on load, on every T2 tick and
''' after a dismissal, and it closes the form when no row is left. Dismissing marks an item
''' Reminded, so later rebuilds skip it. Snoozing sets a new RemindAt, so the item returns once that
''' time arrives. Each row holds the item id in its first column, and both buttons use that id to
''' find the item.
''' </summary>
Public Class frmErinnerung


    Private Sub frmErinnerung_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Fills the list before the 30-second timer starts, and closes the form at once when
        ' nothing is due; then the timer stays off.
        TerminErinnerungen()
        T2.Enabled = lvTermine.Items.Count > 0
    End Sub

    Private Sub TerminErinnerungen()
        Dim Startdatum As DateTime
        Dim Erinnerung As Boolean
        ' The lead time in minutes comes from the KalRemMin setting, with 15 as the default.
        Dim intRemindIn As Integer = GetSetting("Cars-Management", "Settings", "KalRemMin", 15)
        ' Formatting the current time and converting it back cuts off the seconds, so the
        ' comparisons and DateDiff below work on whole minutes.
        Dim dtmRemindAt As DateTime = DateTime.Now.ToString("dd.MM.yyyy HH:mm")
        Dim dtmRemindIn As DateTime = DateAdd("n", intRemindIn, dtmRemindAt)
        Dim intMin As Integer
        lvTermine.Items.Clear()
        For Each itm In _items
            Dim calItem As Windows.Forms.Calendar.CalendarItem = itm
            If calItem.Reminded = False Then
                If calItem.RemindAtSet = True Then
                    Startdatum = calItem.StartDate
                    ' An item with an explicit reminder time is due from RemindAt until the item
                    ' starts.
                    If dtmRemindAt >= calItem.RemindAt And dtmRemindAt < Startdatum Then
                        Erinnerung = True
                    Else
                        Erinnerung = False
                    End If
                Else
                    Startdatum = calItem.StartDate
                    ' Otherwise the item is due when it starts within the lead time. With 15
                    ' minutes at 10:00, a 10:10 start is listed and a 10:20 start is not.
                    If dtmRemindIn >= Startdatum And dtmRemindAt < Startdatum Then
                        Erinnerung = True
                    Else
                        Erinnerung = False
                    End If
                End If

                If Erinnerung = True Then
                    Dim Lvi As ListViewItem = lvTermine.Items.Add(calItem.id.ToString)
                    Lvi.SubItems.Add(calItem.Text)
                    ' The third column shows the minutes left until the start, which is 10 in that
                    ' example.
                    intMin = DateDiff("n", dtmRemindAt, Startdatum)
                    Lvi.SubItems.Add(intMin)
                End If
            End If
        Next
        If lvTermine.Items.Count = 0 Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Dim ID As Long, Index As Integer
        If lvTermine.SelectedItems.Count > 0 Then
            ID = CLng(lvTermine.SelectedItems(0).SubItems(0).Text)
            Index = lvTermine.SelectedIndices(0)
        End If
        For Each itm In _items
            If itm.id = ID Then
                itm.RemindAtSet = False
                itm.RemindIn = 0
                ' Reminded = True keeps the following rebuild from listing this item again.
                itm.Reminded = True
                lvTermine.Items(Index).Selected = True
                lvTermine.SelectedItems(0).Remove()
                Exit For
            End If
        Next

        If lvTermine.Items.Count = 0 Then Me.Close()
        TerminErinnerungen()
    End Sub

    Private Sub T2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2.Tick
        Try
            Dim Index As Integer = -1
            ' The index of the selected row is kept so the same position is selected again after
            ' the rebuild. Any exception raised during the refresh is caught and ignored.
            If lvTermine.SelectedItems.Count > 0 Then Index = lvTermine.SelectedIndices(0)
            TerminErinnerungen()
            If Index > -1 Then lvTermine.Items(Index).Selected = True
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdErneutErinnern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdErneutErinnern.Click
        Dim Startdatum As DateTime, i As Integer
        Dim ID As Long
        For Each item In _items
            Dim calItem As Windows.Forms.Calendar.CalendarItem = item
            Startdatum = calItem.StartDate
            For i = 0 To lvTermine.SelectedItems.Count - 1
                ID = CLng(lvTermine.SelectedItems(i).SubItems(0).Text)
                If ID = calItem.id Then
                    calItem.RemindIn = Convert.ToInt32(numUpDown.Value)
                    calItem.Erinnerung = True
                    calItem.RemindAtSet = True
                    ' The snoozed item comes back through the RemindAt branch of
                    ' TerminErinnerungen. Snoozing 5 minutes at 10:00 gives a RemindAt of 10:05,
                    ' and the item is shown again from then until it starts.
                    calItem.RemindAt = DateAdd("n", calItem.RemindIn, DateTime.Now)
                    calItem.Reminded = False
                    lvTermine.SelectedItems(i).Remove()
                    If lvTermine.Items.Count = 0 Then T2.Enabled = False : Me.Close()
                End If
            Next
        Next
    End Sub
End Class
