Partial Class frmMain
    Private Sub BindingControls()
    End Sub
    Private Sub CheckInstallTimestamp()
    End Sub
    Private Sub Save_data()
    End Sub
    Private Sub Delete_Data()
    End Sub
    Private Sub PlaceItems()
    End Sub
    Private Sub AdAppointToKalender()
    End Sub
    Public Sub RefreshKalender()
    End Sub
    Public Sub SaveCalendarItems()
    End Sub
End Class
