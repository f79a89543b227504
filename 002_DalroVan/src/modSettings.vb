''' <summary>
''' Loads the stored language and currency choices into cSettings, shows them on a frmSettings
''' form's radio buttons, and fills dict with German and English label texts from the Sprachen
''' table. ReadSettings has to run before SetSettings, because SetSettings only reads cSettings and
''' leaves every button unchecked when an ID is outside the known range.
''' </summary>
Module modSettings



  Public Sub ReadSettings()

    ' A missing key returns the default "0", so a first run falls back to German with ID 1; the
    ' string is converted implicitly for the comparison.
    If GetSetting("Cars-Management", "Settings", "SprachID", CStr(0)) = 0 Then
      cSettings.Sprache = "Deutsch"
      cSettings.SprachID = 1
    Else
      ' A stored ID other than 1 or 2 matches no case and leaves Sprache and SprachID unchanged.
      Select Case CInt(GetSetting("Cars-Management", "Settings", "SprachID", CStr(1)))
        Case 1
          cSettings.Sprache = "Deutsch"
          cSettings.SprachID = 1
        Case 2
          cSettings.Sprache = "Englisch"
          cSettings.SprachID = 2
      End Select
    End If

    ' Currency uses the same fallback: a missing key gives CHF with ID 1, and a stored 3, for
    ' example, selects USD.
    If GetSetting("Cars-Management", "Settings", "WährungID", CStr(0)) = 0 Then
      cSettings.Währung = "CHF"
      cSettings.WährungID = 1
    Else
      Select Case CInt(GetSetting("Cars-Management", "Settings", "WährungID", CStr(0)))
        Case 1
          cSettings.Währung = "CHF"
          cSettings.WährungID = 1
        Case 2
          cSettings.Währung = "EURO"
          cSettings.WährungID = 2
        Case 3
          cSettings.Währung = "USD"
          cSettings.WährungID = 3
      End Select
    End If

  End Sub

  Public Sub SetSettings(frm As frmSettings)

    If cSettings.SprachID = 1 Then
      frm.radDeutsch.Checked = True
    ElseIf cSettings.SprachID = 2 Then
      frm.radEnglisch.Checked = True
    End If

    If cSettings.WährungID = 1 Then
      frm.radCHF.Checked = True
    ElseIf cSettings.WährungID = 2 Then
      frm.radEURO.Checked = True
    ElseIf cSettings.WährungID = 3 Then
      frm.radUSD.Checked = True
    End If

  End Sub
  Public Sub ReadAllLabelText()
    Dim MyRS As ADODB.Recordset
    Dim strSQL As String

    ' Both connections are opened only when Conn is closed; if Conn is still closed afterwards, no
    ' labels are loaded and nothing reports it.
    If Conn.State = ConnectionState.Closed Then
      MainCLS.OpenConnection()
      MainCLS.OpenOLEDBConnection()
    End If

    If Conn.State = ConnectionState.Closed Then Exit Sub


    strSQL = "Select * from Sprachen"
    MyRS = New ADODB.Recordset
    MyRS.Open(strSQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)


    Do While MyRS.EOF = False

      MyNSLAbelDetails = New NSLAbelDetails.clsLabelDetails
      MyNSLAbelDetails.Id = MyRS.Fields("ID").Value
      MyNSLAbelDetails.Deutsch = MyRS.Fields("Deutsch").Value
      MyNSLAbelDetails.Englisch = MyRS.Fields("Englisch").Value
      ' Each row becomes one clsLabelDetails keyed by its ID.
      dict.Add(MyRS.Fields("ID").Value, MyNSLAbelDetails)


      MyRS.MoveNext()

    Loop
    MyRS.Close()
    MyRS = Nothing

  End Sub
End Module
