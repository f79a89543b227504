Imports ADODB

Public Class frmFahrstreckeNew

    ''' <summary>
    ''' Zero means a new route is being entered. Any other value is the ID of an existing Route row.
    ''' Load reads it, so it must be set before the form is shown.
    ''' </summary>
    Private MyRouteID As Long

    Property RouteID() As Long
        Get
            RouteID = MyRouteID
        End Get
        Set(ByVal value As Long)
            MyRouteID = value
        End Set
    End Property

    Private Sub cmdSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A nonzero RouteID updates that row in place. Otherwise the code looks for a route with the
    ''' same start and end places, asks first if one exists, and inserts a new row. After either
    ''' write it refreshes the route list, confirms, and closes.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim strSQL As String
        Dim MyNeu As Integer
        Dim MyRS As Recordset
        Dim frmMyFahrstrecke As frmFahrstrecke
        Dim MyRet As MsgBoxResult
        Dim MyTitel As String
        Dim MyMsg As String

        Try
            If Not RouteID = 0 Then
                ' Single quotes are doubled so names containing an apostrophe stay inside their
                ' SQL string literals. KM is written unquoted, as whatever modMain.CheckValue
                ' returns.
                strSQL = "Update Route Set AbOrt = '" & Replace(txtAbOrt.Text, "'", "''") & "', BisOrt = '" & Replace(txtBisOrt.Text, "'", "''") & "', KM = " & modMain.CheckValue(txtKilometer.Text) & ", "
                strSQL = strSQL & "Bemerkungen = '" & Replace(txtBemerkungen.Text, "'", "''") & "' Where ID = " & RouteID
                Conn.Execute(strSQL)

                ' Reloads the list on frmFahrstrecke's default instance so the edited route shows
                ' there at once.
                frmMyFahrstrecke = frmFahrstrecke
                MainCLS.ShowRouten(frmMyFahrstrecke.lvRouten)
            Else
                MyRS = New Recordset
                strSQL = "Select * From Route Where AbOrt = '" & Replace(txtAbOrt.Text, "'", "''") & "' And BisOrt = '" & Replace(txtBisOrt.Text, "'", "''") & "' "
                MyRS.Open(strSQL, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

                ' Only AbOrt and BisOrt count as a duplicate; KM and Bemerkungen are not compared.
                ' With no match, MyRet is set to Ok so the insert below runs without a question.
                If Not MyRS.EOF Then
                    MyMsg = MyNSLabels.GetItem(252, cSettings.SprachID)
                    MyTitel = MyNSLabels.GetItem(253, cSettings.SprachID)
                    MyRet = MsgBox(MyMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, MyTitel)
                Else
                    MyRet = MsgBoxResult.Ok
                End If

                MyRS.Close()
                MyRS = Nothing

                If MyRet = MsgBoxResult.Ok Or MyRet = MsgBoxResult.Yes Then
                    ' One more than the highest number, 1 for the first route.
                    strSQL = "Select Max(NR) As NR From Route"
                    MyRS = New Recordset
                    MyRS.Open(strSQL, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    ' On an empty table Max returns Null. Null & "" gives an empty string and Val
                    ' of that is 0. With a highest NR of 7 the new route gets 8.
                    MyNeu = Val(MyRS.Fields("NR").Value & "") + 1
                    MyRS.Close()
                    MyRS = Nothing
                    strSQL = "Insert into Route (NR, AbOrt, BisOrt, KM, Bemerkungen, Datum, Zeit) Values (" & MyNeu & ", '" & Replace(txtAbOrt.Text, "'", "''") & "', '" & Replace(txtBisOrt.Text, "'", "''") & "' "
                    ' Datum and Zeit are stored as text built from the current clock:
                    ' day.month.year and 24-hour hours.minutes, separated by dots.
                    strSQL = strSQL & ", " & modMain.CheckValue(txtKilometer.Text) & ", '" & Replace(txtBemerkungen.Text, "'", "''") & "', '" & Now.ToString("dd.MM.yyyy") & "', "
                    strSQL = strSQL & "'" & Now.ToString("HH.mm") & "')"
                    Conn.Execute(strSQL)

                    frmMyFahrstrecke = frmFahrstrecke
                    MainCLS.ShowRouten(frmMyFahrstrecke.lvRouten)
                Else
                    ' No: nothing is saved, and the entries stay open for a change.
                    Exit Sub
                End If
            End If

            ' Reached after an update or an insert. Answering No has already left the method, so
            ' it shows no confirmation.
            MyTitel = MyNSLabels.GetItem(220, cSettings.SprachID)
            MyMsg = MyNSLabels.GetItem(463, cSettings.SprachID)
            MsgBox(MyMsg, MsgBoxStyle.Information, MyTitel)

            Me.Close()
        Catch ex As Exception
            MyMsg = MyNSLabels.GetItem(254, cSettings.SprachID)
            MyTitel = MyNSLabels.GetItem(226, cSettings.SprachID)
            MsgBox(ex.Message & vbCrLf & MyMsg, MsgBoxStyle.Critical, MyTitel)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace and the dot always pass. Any other key is kept only if IsNumeric accepts it.
    ''' Rejected keys show a notice and are swallowed by setting Handled.
    ''' </summary>
    Private Sub txtKilometer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKilometer.KeyPress
        Dim blnOK As Boolean

        If Not e.KeyChar = vbBack And Not e.KeyChar = "." Then
            blnOK = IsNumeric(e.KeyChar)
            If Not blnOK Then
                Dim myMsg As String = modMain.MyNSLabels.GetItem(189, modMain.cSettings.SprachID)
                Dim myTitel As String = modMain.MyNSLabels.GetItem(255, modMain.cSettings.SprachID)

                MsgBox(myMsg, MsgBoxStyle.Information, myTitel)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Catches text that KeyPress cannot filter, such as pasted text or several dots. Text that is
    ''' not numeric as a whole is wiped.
    ''' </summary>
    Private Sub txtKilometer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKilometer.TextChanged
        If IsNumeric(txtKilometer.Text) = False Then
            txtKilometer.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Captions come from the label table in the chosen language. The Save button's caption differs
    ''' between editing and adding.
    ''' </summary>
    Private Sub frmFahrstreckeNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyRS As New Recordset
        Dim strSQL As String

        Me.Text = MyNSLabels.GetItem(249, cSettings.SprachID)

        lblAbOrt.Text = MyNSLabels.GetItem(237, cSettings.SprachID)
        lblBisOrt.Text = MyNSLabels.GetItem(238, cSettings.SprachID)
        lblBemerkungen.Text = MyNSLabels.GetItem(69, cSettings.SprachID)

        If Not RouteID = 0 Then
            strSQL = "Select * From Route Where ID = " & RouteID
            MyRS.Open(strSQL, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ' If the ID matches no row, the fields stay empty, but saving still runs an update for
            ' that ID.
            If Not MyRS.EOF Then
                txtAbOrt.Text = MyRS.Fields("AbOrt").Value
                txtBisOrt.Text = MyRS.Fields("BisOrt").Value
                txtKilometer.Text = MyRS.Fields("KM").Value
                txtBemerkungen.Text = MyRS.Fields("Bemerkungen").Value
            End If

            MyRS.Close()
            MyRS = Nothing

            Me.cmdSpeichern.Text = MyNSLabels.GetItem(250, cSettings.SprachID)
        Else
            Me.cmdSpeichern.Text = MyNSLabels.GetItem(251, cSettings.SprachID)
        End If
    End Sub


End Class
