Imports System.Globalization

''' <summary>
''' What the detail dialogs frmTermine, frmTankdatenDetails, frmÜbrigeKostenDetails, frmReparaturen and
''' frmSchadenDetails share: their ADO commands with positional "?" parameters (as frmSchlüssel writes
''' them; clsMain, frmMain and frmSettings build theirs with them too), the reading of nullable fields,
''' the check of their number boxes and the licence gate of Save.
''' </summary>
Module modDetailDaten

    ''' <summary>
    ''' A text command on Conn. Its "?" placeholders are bound by position, in the order of the Add calls.
    ''' </summary>
    Public Function NeuerBefehl(ByVal strSQL As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = strSQL
        Return cmd
    End Function

    Public Sub AddParameter(ByVal cmd As ADODB.Command, ByVal ParamType As ADODB.DataTypeEnum, ByVal Value As Object)
        cmd.Parameters.Append(cmd.CreateParameter("", ParamType, ADODB.ParameterDirectionEnum.adParamInput, 0, Value))
    End Sub

    ''' <summary>
    ''' Text over 255 characters is bound as long text. The size is at least 1, because a zero size is not
    ''' accepted for a variable-length parameter when the text is empty.
    ''' </summary>
    Public Sub AddTextParameter(ByVal cmd As ADODB.Command, ByVal strValue As String)
        If strValue Is Nothing Then strValue = ""
        Dim ParamType As ADODB.DataTypeEnum = If(strValue.Length > 255, ADODB.DataTypeEnum.adLongVarWChar, ADODB.DataTypeEnum.adVarWChar)
        cmd.Parameters.Append(cmd.CreateParameter("", ParamType, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, strValue.Length), strValue))
    End Sub

    ''' <summary>
    ''' The number in a box checked by NurZahlen; an empty box is stored as Null. The ADO stand-in has no
    ''' floating-point parameter type, so the number is bound as text in invariant form ("45.5"), which the
    ''' number column stores as a number.
    ''' </summary>
    Public Sub AddZahlParameter(ByVal cmd As ADODB.Command, ByVal txt As TextBox)
        If txt.Text = "" Then
            AddParameter(cmd, ADODB.DataTypeEnum.adVarWChar, DBNull.Value)
        Else
            AddTextParameter(cmd, CDbl(txt.Text).ToString(CultureInfo.InvariantCulture))
        End If
    End Sub

    ''' <summary>
    ''' Access stores a Yes/No True as -1, so a checked box is written as -1 and an unchecked one as 0.
    ''' </summary>
    Public Sub AddCheckParameter(ByVal cmd As ADODB.Command, ByVal chk As CheckBox)
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, If(chk.Checked, -1, 0))
    End Sub

    ''' <summary>
    ''' The row with this ID, or an empty recordset (EOF) when there is none.
    ''' </summary>
    Public Function LeseZeile(ByVal Tabelle As String, ByVal ID As Long) As ADODB.Recordset
        Dim cmd As ADODB.Command = NeuerBefehl("Select * From " & Tabelle & " Where ID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, ID)
        Return cmd.Execute()
    End Function

    ''' <summary>
    ''' The running number for a new row of the vehicle: one more than its highest Nr, 1 for its first row.
    ''' </summary>
    Public Function NächsteNr(ByVal Tabelle As String, ByVal FahrzeugID As Long) As Long
        Dim cmd As ADODB.Command = NeuerBefehl("Select Max(Nr) As Nr From " & Tabelle & " Where FahrzeugID = ?")
        AddParameter(cmd, ADODB.DataTypeEnum.adInteger, FahrzeugID)
        Dim rs As ADODB.Recordset = cmd.Execute()
        NächsteNr = 1
        If Not rs.EOF AndAlso Not IsDBNull(rs.Fields("Nr").Value) Then NächsteNr = rs.Fields("Nr").Value + 1
        rs.Close()
    End Function

    ''' <summary>
    ''' The ID of the row just inserted: the highest ID in the table, as frmSchlüssel reads it.
    ''' </summary>
    Public Function NeueID(ByVal Tabelle As String) As Long
        Dim rs As New ADODB.Recordset
        rs.Open("Select Max(ID) As ID From " & Tabelle, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        NeueID = rs.Fields("ID").Value
        rs.Close()
    End Function

    ''' <summary>
    ''' A field's value as text for a box; Null gives "".
    ''' </summary>
    Public Function FeldText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return CStr(Value)
    End Function

    ''' <summary>
    ''' A Yes/No field (-1/0); Null counts as No.
    ''' </summary>
    Public Function FeldJaNein(ByVal Value As Object) As Boolean
        Return Not IsDBNull(Value) AndAlso CLng(Value) <> 0
    End Function

    ''' <summary>
    ''' A date stored as text in the given format, e.g. "yyyy-MM-dd" or "dd.MM.yyyy".
    ''' </summary>
    Public Function FeldDatum(ByVal Value As Object, ByVal Format As String) As Date
        Return Date.ParseExact(CStr(Value), Format, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Empties the boxes and unticks the check boxes of a dialog, so that a reused default instance
    ''' starts a new entry blank.
    ''' </summary>
    Public Sub FelderLeeren(ByVal Parent As Control)
        For Each ctl As Control In Parent.Controls
            If TypeOf ctl Is TextBox OrElse TypeOf ctl Is ComboBox Then ctl.Text = ""
            If TypeOf ctl Is CheckBox Then CType(ctl, CheckBox).Checked = False
            FelderLeeren(ctl)
        Next
    End Sub

    ''' <summary>
    ''' The number boxes' key check, as in frmReifenDetails: digits, the dot and backspace pass; any other
    ''' key shows message 189 and is dropped.
    ''' </summary>
    Public Sub ZahlTaste(ByVal e As KeyPressEventArgs)
        If Not e.KeyChar = Chr(Keys.Back) And Not e.KeyChar = "." Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
                MsgBox(MyNSLabels.GetItem(189, cSettings.SprachID), MsgBoxStyle.Information, MyNSLabels.GetItem(255, cSettings.SprachID))
            End If
        End If
    End Sub

    ''' <summary>
    ''' A box whose text IsNumeric rejects (pasted or set) is cleared, so only numbers are saved.
    ''' </summary>
    Public Sub NurZahlen(ByVal txt As TextBox)
        If Not IsNumeric(txt.Text) Then txt.Text = ""
    End Sub

    ''' <summary>
    ''' Saving is off in an unpaid copy whose trial time is over, as in frmSchlüssel, frmReifenDetails and
    ''' frmKontakt.
    ''' </summary>
    Public Function SpeichernGesperrt() As Boolean
        Dim MyMain As New clsMain
        Return MyMain.CheckLizenzEdition.Zahlung <> 1 AndAlso MyMain.CheckLizenzEdition.Testzeit <= 0
    End Function
End Module
