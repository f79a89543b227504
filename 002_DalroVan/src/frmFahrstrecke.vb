''' <summary>
''' Lists the stored routes in lvRouten, filled by MainCLS.ShowRouten, and lets the user add, edit
''' or delete them. Column 0 of each row holds the route ID, and columns 2 and 3 hold the start and
''' end places. Add and edit both open frmFahrstreckeNew modally, passing a RouteID. Selecting a row
''' copies its start and end places into frmFahrten's text boxes. Deleting asks for confirmation,
''' removes the Route row by ID, reloads the list and clears those same frmFahrten fields.
''' </summary>
Public Class frmFahrstrecke

    Private Sub cmdAddFahrstrecke_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddFahrstrecke.Click
        With frmFahrstreckeNew
            ' New routes are passed RouteID 0 with blank fields, while edits pass the ID from
            ' column 0.
            .RouteID = 0
            .txtAbOrt.Text = ""
            .txtBisOrt.Text = ""
            .txtKilometer.Text = ""
            .txtBemerkungen.Text = ""
            .ShowDialog()
        End With
    End Sub

    Private Sub frmFahrstrecke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainCLS.ShowRouten(Me.lvRouten)
        ' Edit and delete stay disabled until lvRouten_SelectedIndexChanged sees a selected row.
        cmdEditRoute.Enabled = False
        cmdDeleteRoute.Enabled = False
        '>>>>>>>>>>>>>>>>> Labels <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
        Me.Text = MyNSLabels.GetItem(236, cSettings.SprachID)
        ' Only columns 2 to 5 get translated captions here.
        lvRouten.Columns(2).Text = MyNSLabels.GetItem(237, cSettings.SprachID)
        lvRouten.Columns(3).Text = MyNSLabels.GetItem(238, cSettings.SprachID)
        lvRouten.Columns(4).Text = MyNSLabels.GetItem(239, cSettings.SprachID)
        lvRouten.Columns(5).Text = MyNSLabels.GetItem(69, cSettings.SprachID)
        cmdSchliessen.Text = MyNSLabels.GetItem(12, cSettings.SprachID)
        BTT.Title = MyNSLabels.GetItem(240, cSettings.SprachID)
        BTT.SetBalloonText(cmdAddFahrstrecke, MyNSLabels.GetItem(241, cSettings.SprachID))
        BTT.SetBalloonText(cmdEditRoute, MyNSLabels.GetItem(242, cSettings.SprachID))
        BTT.SetBalloonText(cmdDeleteRoute, MyNSLabels.GetItem(243, cSettings.SprachID))
        '>>>>>>>>>>>>>>>>> Labels (END) <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
    End Sub

    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    Private Sub lvRouten_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvRouten.SelectedIndexChanged
        With frmFahrten
            cmdEditRoute.Enabled = (Me.lvRouten.SelectedItems.Count > 0)
            cmdDeleteRoute.Enabled = (Me.lvRouten.SelectedItems.Count > 0)
            ' The event also fires when the selection becomes empty, and then SelectedItems(0)
            ' throws. The empty Catch swallows that, so frmFahrten keeps the last copied places.
            Try
                .txtVonFahrt.Text = Me.lvRouten.SelectedItems(0).SubItems(2).Text
                .txtBisFahrt.Text = Me.lvRouten.SelectedItems(0).SubItems(3).Text
            Catch ex As Exception

            End Try
        End With
    End Sub

    Private Sub cmdEditRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditRoute.Click
        With frmFahrstreckeNew
            ' The edit button is enabled only while a row is selected, so SelectedItems(0) exists
            ' here.
            .RouteID = CLng(Me.lvRouten.SelectedItems(0).SubItems(0).Text)
            .ShowDialog()
        End With
    End Sub

    Private Sub cmdDeleteRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteRoute.Click
        Dim sql As String
        Dim antwort As MsgBoxResult
        Dim temp1, temp2, temp3, temp4 As String
        With frmFahrten
            temp1 = MyNSLabels.GetItem(244, cSettings.SprachID)
            temp2 = MyNSLabels.GetItem(245, cSettings.SprachID)
            temp3 = MyNSLabels.GetItem(196, cSettings.SprachID)
            temp4 = MyNSLabels.GetItem(246, cSettings.SprachID)
            ' The prompt reads temp1, start place, temp2, end place, temp3, with a Yes/No choice.
            antwort = MsgBox(temp1 & " " & Me.lvRouten.SelectedItems(0).SubItems(2).Text & temp2 & " " & Me.lvRouten.SelectedItems(0).SubItems(3).Text & temp3, MsgBoxStyle.Question + MsgBoxStyle.YesNo, temp4)
            If antwort = MsgBoxResult.Yes Then
                ' The ID goes through CLng before concatenation, so only a number enters the SQL
                ' text.
                sql = "Delete From Route Where ID = " & CLng(Me.lvRouten.SelectedItems(0).SubItems(0).Text).ToString()
                Conn.Execute(sql)
                temp1 = MyNSLabels.GetItem(247, cSettings.SprachID)
                temp2 = MyNSLabels.GetItem(212, cSettings.SprachID)
                MsgBox(temp1, MsgBoxStyle.Information, temp2)
                ' The list is reloaded and frmFahrten's fields are cleared, because they may still
                ' show the deleted route.
                MainCLS.ShowRouten(Me.lvRouten)
                .txtVonFahrt.Text = ""
                .txtBisFahrt.Text = ""
            End If
        End With

    End Sub
End Class
