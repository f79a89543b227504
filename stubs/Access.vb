' STAND-IN for Microsoft Access (Microsoft.Office.Interop.Access), which can't be had here: only the members the program calls.
' The database is the SQLite file that the ADODB stand-in also opens (DAO: stubs/Dao.vb). A report named R is the
' file's VIEW named R, standing in for the rows the report shows: preview shows them in a plain window, printing
' writes them as text to R.txt in the temporary folder.
Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Mono.Data.Sqlite
Imports Microsoft.Office.Interop.Access.Dao

Namespace Global.Microsoft.Office.Interop.Access
    Public Enum AcControlType
        acCheckBox = 106
    End Enum
    Public Enum AcObjectType
        acReport = 3
    End Enum
    Public Enum AcDataTransferType
        acExport = 1
    End Enum
    Public Enum AcCommand
        acCmdWindowHide = 2
    End Enum
    Public Enum AcView
        acViewNormal = 0
        acViewPreview = 2
    End Enum

    Public Class AccessObject
        Public ReadOnly Property Name As String
        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>The reports of the current database: its views.</summary>
    Public Class AllObjects
        Private ReadOnly App As Application
        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub
        Private Function Names() As List(Of String)
            Return Rows(App.Current, "SELECT name FROM sqlite_master WHERE type = 'view' ORDER BY rowid").Select(Function(r) CStr(r(0))).ToList()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Names().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Object) As AccessObject
            Get
                Return New AccessObject(Names()(CInt(index)))
            End Get
        End Property
    End Class

    Public Class CurrentProject
        Public ReadOnly Property AllReports As AllObjects
        Friend Sub New(ByVal app As Application)
            AllReports = New AllObjects(app)
        End Sub
    End Class

    Public Class DoCmd
        Private ReadOnly App As Application
        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        Public Sub DeleteObject(ByVal ObjectType As AcObjectType, ByVal ObjectName As Object)
            Exec(App.Current, "DROP VIEW " & Q(ObjectName))
        End Sub

        ''' <summary>Exports a report of the current database into the database file DatabaseName, replacing one of that name.</summary>
        Public Sub TransferDatabase(ByVal TransferType As AcDataTransferType, ByVal DatabaseType As Object, ByVal DatabaseName As Object, ByVal ObjectType As AcObjectType, ByVal Source As Object, ByVal Destination As Object, ByVal StructureOnly As Object)
            Dim found As List(Of Object()) = Rows(App.Current, "SELECT sql FROM sqlite_master WHERE type = 'view' AND name = ? COLLATE NOCASE", Source)
            If found.Count = 0 Then Throw New ArgumentException("The report '" & Source & "' does not exist.")
            ' The view's query: what follows the view's name and AS.
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(CStr(found(0)(0)), "^\s*CREATE\s+VIEW\s+(""(?:[^""]|"""")*""|\[[^\]]*\]|`[^`]*`|\S+)\s+AS\s", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Using con As SqliteConnection = Connect(DatabaseName)
                Exec(con, "DROP VIEW IF EXISTS " & Q(Destination))
                Exec(con, "CREATE VIEW " & Q(Destination) & " AS " & CStr(found(0)(0)).Substring(m.Length))
            End Using
        End Sub

        Public Sub NavigateTo(ByVal Category As Object)
            ' There is no navigation pane here.
        End Sub

        Public Sub RunCommand(ByVal Command As AcCommand)
            ' acCmdWindowHide hides the database window, which does not exist here.
        End Sub

        ''' <summary>
        ''' Opens the report's rows, filtered by WhereCondition (SQL on the view; a table qualifier such as
        ''' "Lizenzdaten.Key" names the view's columns). Preview shows them in a window; the normal view prints them
        ''' as text to ReportName.txt in the temporary folder and returns that file's path.
        ''' </summary>
        Public Function OpenReport(ByVal ReportName As Object, Optional ByVal View As AcView = AcView.acViewNormal, Optional ByVal FilterName As Object = Nothing, Optional ByVal WhereCondition As Object = Nothing) As String
            Dim con As SqliteConnection = App.Current
            Dim name As String = CStr(ReportName)
            Dim qualifier As String = name
            Dim where As String = If(WhereCondition Is Nothing, "", CStr(WhereCondition))
            For Each t As Object() In Rows(con, "SELECT name FROM sqlite_master WHERE type = 'table'")
                If Text.RegularExpressions.Regex.IsMatch(where, "(?<!\w)\[?" & Text.RegularExpressions.Regex.Escape(CStr(t(0))) & "\]?\.", Text.RegularExpressions.RegexOptions.IgnoreCase) Then qualifier = CStr(t(0))
            Next
            Dim table As New DataTable(name)
            Using cmd As New SqliteCommand("SELECT * FROM " & Q(name) & " AS " & Q(qualifier) & If(where = "", "", " WHERE " & where), con),
                  rd As SqliteDataReader = cmd.ExecuteReader()
                table.Load(rd)
            End Using
            If View = AcView.acViewPreview Then
                Dim frm As New Form With {.Text = name, .Width = 640, .Height = 400}
                frm.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = table, .ReadOnly = True, .AllowUserToAddRows = False})
                frm.Show()
                Return Nothing
            End If
            Dim file As String = Path.Combine(Path.GetTempPath(), name & ".txt")
            Using w As New StreamWriter(file)
                w.WriteLine(name)
                w.WriteLine(String.Join(vbTab, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In table.Rows
                    w.WriteLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End Using
            Return file
        End Function
    End Class

    Public Class Application
        Private _Current As SqliteConnection
        Public ReadOnly Property DBEngine As New DBEngine
        Public ReadOnly Property CurrentProject As CurrentProject
        Public ReadOnly Property DoCmd As DoCmd
        Public Sub New()
            CurrentProject = New CurrentProject(Me)
            DoCmd = New DoCmd(Me)
        End Sub
        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property
        Public Property Visible As Boolean
        Public Sub OpenCurrentDatabase(ByVal filepath As String, Optional ByVal Exclusive As Boolean = False)
            If _Current IsNot Nothing Then Throw New InvalidOperationException("A database is already open.")
            _Current = Connect(filepath)
        End Sub
        Public Sub CloseCurrentDatabase()
            If _Current IsNot Nothing Then _Current.Close()
            _Current = Nothing
        End Sub
        Friend ReadOnly Property Current As SqliteConnection
            Get
                If _Current Is Nothing Then Throw New InvalidOperationException("No database is open.")
                Return _Current
            End Get
        End Property
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class
End Namespace
