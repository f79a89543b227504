' STAND-IN for ADO (the ADODB COM library): Connection, Recordset, Field, Command and the enums the program
' uses, over SQLite through Mono.Data.Sqlite. The .accdb file named by the connection string's Data Source is
' an SQLite database here.
' - Connection.Open takes the Data Source out of an ACE/Jet style string; a missing file fails, as in ADO
'   (SQLite would create an empty one).
' - Recordsets are static: Open reads all rows into memory. Field names are matched ignoring case, as in Access;
'   NULL reads as DBNull.Value.
' - Command binds its parameters in order to the positional "?" of the SQL.
' Where SQLite reads the program's SQL otherwise than Access, the statement is translated before it runs:
' - the Yes/No literals True and False (a VB Boolean concatenated into the SQL) become -1 and 0, the values
'   Access stores (SQLite would store 1 and 0). Quoted text and [bracketed] names are left as they are.
' Not translated: "=" on text is case-sensitive in SQLite, where Access ignores case. Dates bound through an
' adDate parameter are stored as text "yyyy-MM-dd HH:mm:ss" and read back as that text.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.ADODB
    Public Enum CursorTypeEnum
        adOpenStatic = 3
    End Enum
    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum
    Public Enum CommandTypeEnum
        adCmdText = 1
    End Enum
    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum
    Public Enum DataTypeEnum
        adInteger = 3
        adDate = 7
        adVarWChar = 202
        adLongVarWChar = 203
    End Enum

    Public Class Field
        Private ReadOnly MyValue As Object
        Friend Sub New(ByVal Value As Object)
            MyValue = Value
        End Sub
        Public ReadOnly Property Value As Object
            Get
                Return MyValue
            End Get
        End Property
    End Class

    Public Class Fields
        Private ReadOnly MyRecordset As Recordset
        Friend Sub New(ByVal rs As Recordset)
            MyRecordset = rs
        End Sub
        ''' <summary>A field of the current row, by name (case ignored) or by position.</summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return MyRecordset.GetField(index)
            End Get
        End Property
    End Class

    Public Class Recordset
        Private MyNames As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private MyRows As New List(Of Object())
        Private MyPosition As Integer
        Private MyOpen As Boolean

        Public ReadOnly Property Fields As Fields

        Public Sub New()
            Fields = New Fields(Me)
        End Sub

        ''' <summary>Runs the SQL on the connection and reads all its rows (static cursor).</summary>
        Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Object, ByVal CursorType As CursorTypeEnum, ByVal LockType As LockTypeEnum)
            Using cmd As SqliteCommand = CType(ActiveConnection, Connection).CreateCommand(CStr(Source))
                Fill(cmd)
            End Using
        End Sub

        Friend Sub Fill(ByVal cmd As SqliteCommand)
            MyNames.Clear()
            MyRows.Clear()
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    If Not MyNames.ContainsKey(reader.GetName(i)) Then MyNames.Add(reader.GetName(i), i)
                Next
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    MyRows.Add(row)
                End While
            End Using
            MyPosition = 0
            MyOpen = True
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return MyPosition >= MyRows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return GetField(index)
            End Get
        End Property

        Friend Function GetField(ByVal index As Object) As Field
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Dim ordinal As Integer
            If TypeOf index Is String Then
                If Not MyNames.TryGetValue(CStr(index), ordinal) Then Throw New ArgumentException("Item cannot be found in the collection: " & CStr(index))
            Else
                ordinal = CInt(index)
            End If
            Return New Field(MyRows(MyPosition)(ordinal))
        End Function

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            MyPosition += 1
        End Sub

        Public Sub Close()
            If Not MyOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            MyRows.Clear()
            MyOpen = False
        End Sub
    End Class

    Public Class Connection
        Private MyConnection As SqliteConnection

        ''' <summary>0 closed, 1 open (adStateClosed / adStateOpen).</summary>
        Public ReadOnly Property State As Integer
            Get
                Return If(MyConnection Is Nothing, 0, 1)
            End Get
        End Property

        ''' <summary>Opens the file named by Data Source (the rest of an ACE/Jet string is ignored).</summary>
        Public Sub Open(ByVal ConnectionString As String)
            Dim file As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split("="c)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then file = pair(1).Trim()
            Next
            If IO.Path.DirectorySeparatorChar <> "\"c Then file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim con As New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
            con.Open()
            MyConnection = con
        End Sub

        ''' <summary>Runs the statement; a query's rows come back as an open Recordset.</summary>
        Public Function Execute(ByVal CommandText As String) As Recordset
            Dim rs As New Recordset
            Using cmd As SqliteCommand = CreateCommand(CommandText)
                rs.Fill(cmd)
            End Using
            Return rs
        End Function

        Public Sub Close()
            If MyConnection Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            MyConnection.Close()
            MyConnection = Nothing
        End Sub

        Friend Function CreateCommand(ByVal Sql As String) As SqliteCommand
            If MyConnection Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Return New SqliteCommand(Translate(Sql), MyConnection)
        End Function

        ''' <summary>Access's True/False literals become -1/0; quoted text and bracketed names stay.</summary>
        Private Shared Function Translate(ByVal Sql As String) As String
            Return Regex.Replace(Sql, "'(?:[^']|'')*'|""[^""]*""|\[[^\]]*\]|\b(True|False)\b",
                                 Function(m) If(m.Groups(1).Success, If(m.Value.Equals("True", StringComparison.OrdinalIgnoreCase), "-1", "0"), m.Value),
                                 RegexOptions.IgnoreCase)
        End Function
    End Class

    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly Items As New List(Of Parameter)
        Public Sub Append(ByVal p As Object)
            Items.Add(CType(p, Parameter))
        End Sub
    End Class

    Public Class Command
        Public Property ActiveConnection As Object
        Public Property CommandType As CommandTypeEnum
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function

        ''' <summary>Runs CommandText with the appended parameters bound in order to its "?" placeholders.</summary>
        Public Function Execute() As Recordset
            Dim rs As New Recordset
            Using cmd As SqliteCommand = CType(ActiveConnection, Connection).CreateCommand(CommandText)
                For Each p As Parameter In Parameters.Items
                    Dim v As Object = p.Value
                    If v Is Nothing OrElse v Is DBNull.Value Then
                        v = DBNull.Value
                    ElseIf p.Type = DataTypeEnum.adInteger Then
                        v = CInt(v)
                    ElseIf p.Type = DataTypeEnum.adDate Then
                        v = CDate(v)
                    Else
                        v = CStr(v)
                    End If
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                rs.Fill(cmd)
            End Using
            Return rs
        End Function
    End Class
End Namespace
