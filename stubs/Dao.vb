' STAND-IN for DAO (Microsoft.Office.Interop.Access.Dao), which can't be had here: only the members the program calls.
' A database is the SQLite file that the ADODB stand-in also opens: its tables, columns and indexes are the file's own.
' What Access keeps and SQLite has no place for (field properties such as Description, Format, DisplayControl,
' UnicodeCompression, validation; relations) is kept in the file's tables MSysFieldProperties and MSysRelations,
' made when first needed; the program passes over tables whose names contain MSys.
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.Microsoft.Office.Interop.Access.Dao
    Public Enum DataTypeEnum
        dbBoolean = 1
        dbByte = 2
        dbInteger = 3
        dbLong = 4
        dbCurrency = 5
        dbSingle = 6
        dbDouble = 7
        dbDate = 8
        dbText = 10
        dbLongBinary = 11
        dbMemo = 12
    End Enum

    ''' <summary>The file work shared by the DAO and Access stand-ins.</summary>
    Friend Module DaoFile
        Public Const dbAutoIncrField As Integer = 16
        Public Const dbFixedField As Integer = 1
        Public Const dbVariableField As Integer = 2

        ''' <summary>Opens an existing file (SQLite would make a new empty one); backslash paths work under Mono.</summary>
        Public Function Connect(ByVal path As String) As SqliteConnection
            If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\", "/")
            If Not File.Exists(path) Then Fail(3024, "Could not find file '" & path & "'.")
            Dim con As New SqliteConnection("Data Source=" & path)
            con.Open()
            Return con
        End Function

        Public Function Q(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Public Function Rows(ByVal con As SqliteConnection, ByVal sql As String, ByVal ParamArray args() As Object) As List(Of Object())
            Dim result As New List(Of Object())
            Using cmd As SqliteCommand = Command(con, sql, args), rd As SqliteDataReader = cmd.ExecuteReader()
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    rd.GetValues(row)
                    result.Add(row)
                End While
            End Using
            Return result
        End Function

        Public Sub Exec(ByVal con As SqliteConnection, ByVal sql As String, ByVal ParamArray args() As Object)
            Using cmd As SqliteCommand = Command(con, sql, args)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Function Command(ByVal con As SqliteConnection, ByVal sql As String, ByVal args() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, con)
            For Each a As Object In args
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(a, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function TableExists(ByVal con As SqliteConnection, ByVal name As String) As Boolean
            Return Rows(con, "SELECT 1 FROM sqlite_master WHERE type = 'table' AND name = ? COLLATE NOCASE", name).Count > 0
        End Function

        ''' <summary>A collection's member by name (any case) or by position; Nothing where there is none.</summary>
        Public Function Pick(Of T As Class)(ByVal list As List(Of T), ByVal index As Object, ByVal name As Func(Of T, String)) As T
            If TypeOf index Is String Then Return list.FirstOrDefault(Function(x) String.Equals(name(x), CStr(index), StringComparison.OrdinalIgnoreCase))
            Return If(CInt(index) >= 0 AndAlso CInt(index) < list.Count, list(CInt(index)), Nothing)
        End Function

        ''' <summary>Raises a DAO error, so that Err.Number is DAO's number in the caller.</summary>
        Public Sub Fail(ByVal number As Integer, ByVal text As String)
            Err.Raise(number, "DAO", text)
        End Sub
    End Module

    Public Class DBEngine
        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Connect(Name))
        End Function
    End Class

    Public Class Database
        Friend ReadOnly Con As SqliteConnection
        Friend Sub New(ByVal con As SqliteConnection)
            Me.Con = con
        End Sub
        Public ReadOnly Property TableDefs As TableDefs
            Get
                Return New TableDefs(Me)
            End Get
        End Property
        Public ReadOnly Property Relations As Relations
            Get
                Return New Relations(Me)
            End Get
        End Property
        Public Function CreateRelation(Optional ByVal Name As Object = Nothing, Optional ByVal Table As Object = Nothing, Optional ByVal ForeignTable As Object = Nothing, Optional ByVal Attributes As Object = Nothing) As Relation
            Return New Relation With {.Name = Name, .Table = Table, .ForeignTable = ForeignTable, .Attributes = If(Attributes, 0)}
        End Function
        Public Function CreateTableDef(Optional ByVal Name As Object = Nothing) As TableDef
            Return New TableDef(Me, CStr(Name), False)
        End Function
        Public Sub Close()
            Con.Close()
        End Sub
    End Class

    Public Class TableDefs
        Private ReadOnly Db As Database
        Friend Sub New(ByVal db As Database)
            Me.Db = db
        End Sub
        Private Function Names() As List(Of String)
            Return Rows(Db.Con, "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite\_%' ESCAPE '\' ORDER BY rowid").Select(Function(r) CStr(r(0))).ToList()
        End Function
        Public ReadOnly Property Count As Short
            Get
                Return Names().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Object) As TableDef
            Get
                Dim name As String = Pick(Names(), index, Function(n) n)
                If name Is Nothing Then Fail(3265, "Item not found in this collection.")
                Return New TableDef(Db, name, True)
            End Get
        End Property
        ''' <summary>Creates the table in the file with its fields, their properties and its indexes.</summary>
        Public Sub Append(ByVal obj As Object)
            Dim tdef As TableDef = obj
            ' Only a TableDef that was already appended raises 3012 here. A new TableDef whose
            ' name a table in the file already has goes on to CREATE TABLE and fails with SQLite's
            ' error, unlike DAO, which raises its own error for a table that already exists.
            If tdef.InFile Then Fail(3012, "Object '" & tdef.Name & "' already exists.")
            Dim cols As New List(Of String)
            For Each fld As Field In tdef.Fields.Pending
                cols.Add(fld.ColumnSql())
            Next
            Exec(Db.Con, "CREATE TABLE " & Q(tdef.Name) & " (" & String.Join(", ", cols) & ")")
            tdef.InFile = True
            For Each fld As Field In tdef.Fields.Pending
                fld.Attach(Db, tdef.Name)
            Next
            For Each idx As Index In tdef.Indexes.Pending
                tdef.Indexes.Create(idx)
            Next
        End Sub
    End Class

    Public Class TableDef
        Friend ReadOnly Db As Database
        Friend InFile As Boolean
        Private ReadOnly _Fields As Fields
        Private ReadOnly _Indexes As Indexes
        Friend Sub New(ByVal db As Database, ByVal name As String, ByVal inFile As Boolean)
            Me.Db = db
            Me.Name = name
            Me.InFile = inFile
            _Fields = New Fields(Me)
            _Indexes = New Indexes(Me)
        End Sub
        Public Property Name As String
        Public ReadOnly Property Fields As Fields
            Get
                Return _Fields
            End Get
        End Property
        Public ReadOnly Property Indexes As Indexes
            Get
                Return _Indexes
            End Get
        End Property
        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Dim fld As New Field With {.Name = Name, .Type = If(Type, 0)}
            fld.Size = If(Size, fld.DefaultSize())
            Return fld
        End Function
        Public Function CreateIndex(Optional ByVal Name As Object = Nothing) As Index
            Return New Index With {.Name = Name}
        End Function
    End Class

    ''' <summary>The columns of a table in the file, or the fields of a table, relation or index not yet in a file.</summary>
    Public Class Fields
        Implements IEnumerable
        Private ReadOnly Owner As TableDef
        Friend ReadOnly Pending As New List(Of Field)
        Friend Sub New(Optional ByVal owner As TableDef = Nothing)
            Me.Owner = owner
        End Sub
        Private Function All() As List(Of Field)
            If Owner Is Nothing OrElse Not Owner.InFile Then Return Pending
            Dim createSql As String = CStr(Rows(Owner.Db.Con, "SELECT sql FROM sqlite_master WHERE type = 'table' AND name = ?", Owner.Name)(0)(0))
            Dim cols As List(Of Object()) = Rows(Owner.Db.Con, "PRAGMA table_info(" & Q(Owner.Name) & ")")
            Dim result As New List(Of Field)
            For Each c As Object() In cols
                ' cid, name, type, notnull, dflt_value, pk
                Dim fld As New Field With {.Name = CStr(c(1)), .Type = Field.TypeOfDecl(CStr(c(2))), .Required = CLng(c(3)) <> 0,
                    .DefaultValue = If(IsDBNull(c(4)), "", CStr(c(4))), .OrdinalPosition = CShort(c(0))}
                fld.Size = Field.SizeOfDecl(CStr(c(2)), fld.Type)
                ' An INTEGER PRIMARY KEY column is SQLite's rowid, numbered by the engine as an AutoNumber is.
                If CLng(c(5)) = 1 AndAlso cols.Where(Function(x) CLng(x(5)) > 0).Count() = 1 AndAlso CStr(c(2)).ToUpperInvariant() = "INTEGER" Then
                    fld.Attributes = dbAutoIncrField Or dbFixedField
                Else
                    fld.Attributes = If(fld.Type = DataTypeEnum.dbText, dbVariableField, dbFixedField)
                End If
                ' These Field objects are built anew on each read. Setting Required, DefaultValue
                ' or Size on one changes nothing in the file, unlike DAO, where such settings on
                ' an appended field are saved. Only values kept through Properties, such as
                ' ValidationRule, reach the file.
                fld.Attach(Owner.Db, Owner.Name)
                result.Add(fld)
            Next
            Return result
        End Function
        Public ReadOnly Property Count As Short
            Get
                Return All().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Dim fld As Field = Pick(All(), index, Function(x) x.Name)
                If fld Is Nothing Then Fail(3265, "Item not found in this collection.")
                Return fld
            End Get
        End Property
        ''' <summary>On a table in the file the column is added (ALTER TABLE) with the field's properties.</summary>
        Public Sub Append(ByVal obj As Object)
            Dim fld As Field = obj
            If All().Any(Function(f) String.Equals(f.Name, fld.Name, StringComparison.OrdinalIgnoreCase)) Then Fail(3191, "Cannot define field more than once.")
            If Owner Is Nothing OrElse Not Owner.InFile Then
                Pending.Add(fld)
            Else
                Exec(Owner.Db.Con, "ALTER TABLE " & Q(Owner.Name) & " ADD COLUMN " & fld.ColumnSql())
                fld.Attach(Owner.Db, Owner.Name)
            End If
        End Sub
        Public Sub Refresh()
            ' Always read anew from the file.
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return All().GetEnumerator()
        End Function
    End Class

    Public Class Field
        Friend Db As Database
        Friend Table As String
        Private ReadOnly _Properties As Properties
        Public Sub New()
            _Properties = New Properties(Me)
        End Sub
        Public Property Name As String
        Public Property Type As Short
        Public Property Size As Integer
        Public Property Attributes As Integer
        Public Property Required As Boolean
        Public Property DefaultValue As Object
        Public Property OrdinalPosition As Short
        Public Property ForeignName As String
        Public Property AllowZeroLength As Boolean
            Get
                Return CBool(_Properties.ValueOf("AllowZeroLength", False))
            End Get
            Set(value As Boolean)
                _Properties.Put("AllowZeroLength", DataTypeEnum.dbBoolean, value, False)
            End Set
        End Property
        ''' <summary>
        ''' ValidationRule, ValidationText and AllowZeroLength are only stored in
        ''' MSysFieldProperties, and nothing checks values against them. Access, unlike this stub,
        ''' refuses values that break a field's validation rule.
        ''' </summary>
        Public Property ValidationText As String
            Get
                Return CStr(_Properties.ValueOf("ValidationText", ""))
            End Get
            Set(value As String)
                _Properties.Put("ValidationText", DataTypeEnum.dbText, value, "")
            End Set
        End Property
        Public Property ValidationRule As String
            Get
                Return CStr(_Properties.ValueOf("ValidationRule", ""))
            End Get
            Set(value As String)
                _Properties.Put("ValidationRule", DataTypeEnum.dbText, value, "")
            End Set
        End Property
        Public ReadOnly Property Properties As Properties
            Get
                Return _Properties
            End Get
        End Property
        Public Function CreateProperty(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Value As Object = Nothing) As [Property]
            Return New [Property] With {.Name = Name, .Type = If(Type, DataTypeEnum.dbText), .Value = Value}
        End Function

        ''' <summary>The field now is a column in the file: its properties set so far go there.</summary>
        Friend Sub Attach(ByVal db As Database, ByVal table As String)
            Me.Db = db
            Me.Table = table
            _Properties.Flush()
        End Sub

        Friend Function ColumnSql() As String
            ' Size never reaches the column, because DeclOfType gives a bare type such as TEXT. A
            ' text field made with size 50 therefore reads back with 255, and longer text is
            ' stored, unlike DAO, which keeps the size and refuses longer text.
            Dim sql As String = Q(Name) & " " & DeclOfType(Type)
            If (Attributes And dbAutoIncrField) <> 0 Then sql &= " PRIMARY KEY AUTOINCREMENT"
            If Required Then sql &= " NOT NULL"
            If DefaultValue IsNot Nothing AndAlso Not IsDBNull(DefaultValue) AndAlso CStr(DefaultValue) <> "" Then sql &= " DEFAULT " & CStr(DefaultValue)
            Return sql
        End Function

        Friend Function DefaultSize() As Integer
            Return SizeOfDecl("", Type)
        End Function

        ''' <summary>DAO's type of a declared SQLite column type, by SQLite's affinity rules.</summary>
        Friend Shared Function TypeOfDecl(ByVal decl As String) As Short
            decl = decl.ToUpperInvariant()
            If decl.Contains("INT") Then Return DataTypeEnum.dbLong
            If decl.Contains("CHAR") OrElse decl.Contains("CLOB") OrElse decl.Contains("TEXT") Then Return DataTypeEnum.dbText
            If decl = "" OrElse decl.Contains("BLOB") Then Return DataTypeEnum.dbLongBinary
            Return DataTypeEnum.dbDouble
        End Function

        ''' <summary>
        ''' Types collapse in the round trip through the file. dbMemo and dbDate become TEXT and
        ''' read back as dbText, dbBoolean, dbByte and dbInteger read back as dbLong, and dbCurrency
        ''' and dbSingle read back as dbDouble. DAO keeps each field's own type.
        ''' </summary>
        Friend Shared Function DeclOfType(ByVal type As Short) As String
            Select Case type
                Case DataTypeEnum.dbText, DataTypeEnum.dbMemo, DataTypeEnum.dbDate
                    Return "TEXT"
                Case DataTypeEnum.dbBoolean, DataTypeEnum.dbByte, DataTypeEnum.dbInteger, DataTypeEnum.dbLong
                    Return "INTEGER"
                Case DataTypeEnum.dbCurrency, DataTypeEnum.dbSingle, DataTypeEnum.dbDouble
                    Return "REAL"
                Case Else
                    Return "BLOB"
            End Select
        End Function

        Friend Shared Function SizeOfDecl(ByVal decl As String, ByVal type As Short) As Integer
            Dim m As Match = Regex.Match(decl, "\(\s*(\d+)")
            If m.Success Then Return CInt(m.Groups(1).Value)
            Select Case type
                Case DataTypeEnum.dbText : Return 255
                Case DataTypeEnum.dbLong : Return 4
                Case DataTypeEnum.dbDouble : Return 8
                Case Else : Return 0
            End Select
        End Function
    End Class

    Public Class [Property]
        Friend Owner As Properties
        Private _Value As Object
        Public Property Name As String
        Public Property Type As Short
        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(value As Object)
                _Value = value
                If Owner IsNot Nothing Then Owner.Store(Me)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A field's properties. Item and the default member raise DAO's error 3270 (property not found) for a
    ''' missing name.
    ''' </summary>
    Public Class Properties
        Private Const Table As String = "MSysFieldProperties"
        Private ReadOnly Fld As Field
        Private ReadOnly Pending As New List(Of [Property])
        Friend Sub New(ByVal fld As Field)
            Me.Fld = fld
        End Sub
        Private ReadOnly Property InFile As Boolean
            Get
                Return Fld.Db IsNot Nothing
            End Get
        End Property
        ''' <summary>
        ''' Only properties stored in MSysFieldProperties, plus UnicodeCompression on text fields,
        ''' are listed. DAO's Properties, unlike this stub's, also hold built-in ones such as Name,
        ''' Type and Size, so here Item("Name") raises 3270.
        ''' </summary>
        Private Function All() As List(Of [Property])
            If Not InFile Then Return Pending
            Dim result As New List(Of [Property])
            If TableExists(Fld.Db.Con, Table) Then
                For Each r As Object() In Rows(Fld.Db.Con, "SELECT Name, Type, Value FROM " & Table & " WHERE TableName = ? AND FieldName = ? ORDER BY rowid", Fld.Table, Fld.Name)
                    Dim p As New [Property] With {.Name = CStr(r(0)), .Type = CShort(r(1))}
                    p.Value = Typed(p.Type, r(2))
                    p.Owner = Me
                    result.Add(p)
                Next
            End If
            ' Access gives every text field UnicodeCompression, on unless set otherwise.
            If Fld.Type = DataTypeEnum.dbText AndAlso Not result.Any(Function(p) String.Equals(p.Name, "UnicodeCompression", StringComparison.OrdinalIgnoreCase)) Then
                result.Add(New [Property] With {.Name = "UnicodeCompression", .Type = DataTypeEnum.dbBoolean, .Value = True, .Owner = Me})
            End If
            Return result
        End Function
        Private Shared Function Typed(ByVal type As Short, ByVal value As Object) As Object
            If IsDBNull(value) Then Return Nothing
            Select Case type
                Case DataTypeEnum.dbBoolean : Return CBool(value)
                Case DataTypeEnum.dbInteger : Return CShort(value)
                Case DataTypeEnum.dbLong : Return CInt(value)
                Case DataTypeEnum.dbText, DataTypeEnum.dbMemo : Return CStr(value)
                Case Else : Return value
            End Select
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return All().Count
            End Get
        End Property
        ''' <summary>The property by name or position; Nothing where there is none.</summary>
        Private Function Find(ByVal index As Object) As [Property]
            Return Pick(All(), index, Function(p) p.Name)
        End Function
        Default Public ReadOnly Property Item(ByVal index As Object) As [Property]
            Get
                Dim p As [Property] = Find(index)
                If p Is Nothing Then Fail(3270, "Property not found.")
                Return p
            End Get
        End Property
        Public Sub Delete(ByVal Name As String)
            Dim p As [Property] = Find(Name)
            If p Is Nothing Then Fail(3265, "Item not found in this collection.")
            If InFile Then
                If TableExists(Fld.Db.Con, Table) Then Exec(Fld.Db.Con, "DELETE FROM " & Table & " WHERE TableName = ? AND FieldName = ? AND Name = ? COLLATE NOCASE", Fld.Table, Fld.Name, Name)
            Else
                Pending.Remove(p)
            End If
        End Sub
        Public Sub Refresh()
            ' Always read anew from the file.
        End Sub
        Public Sub Append(ByVal obj As Object)
            Dim p As [Property] = obj
            If Find(p.Name) IsNot Nothing Then Fail(3367, "Cannot append. An object with that name already exists in the collection.")
            p.Owner = Me
            If InFile Then Store(p) Else Pending.Add(p)
        End Sub

        ''' <summary>Writes one property of a field in the file.</summary>
        Friend Sub Store(ByVal p As [Property])
            If Not InFile Then Return
            Exec(Fld.Db.Con, "CREATE TABLE IF NOT EXISTS " & Table & " (TableName TEXT, FieldName TEXT, Name TEXT, Type INTEGER, Value)")
            Exec(Fld.Db.Con, "DELETE FROM " & Table & " WHERE TableName = ? AND FieldName = ? AND Name = ? COLLATE NOCASE", Fld.Table, Fld.Name, p.Name)
            Exec(Fld.Db.Con, "INSERT INTO " & Table & " (TableName, FieldName, Name, Type, Value) VALUES (?, ?, ?, ?, ?)", Fld.Table, Fld.Name, p.Name, p.Type, p.Value)
        End Sub

        ''' <summary>The field was added to a table in the file: the properties set before go there.</summary>
        Friend Sub Flush()
            For Each p As [Property] In Pending
                Store(p)
            Next
            Pending.Clear()
        End Sub

        ''' <summary>A built-in property kept here: its value, or the default when it was never set.</summary>
        Friend Function ValueOf(ByVal name As String, ByVal dflt As Object) As Object
            Dim p As [Property] = Find(name)
            Return If(p Is Nothing OrElse p.Value Is Nothing, dflt, p.Value)
        End Function

        Friend Sub Put(ByVal name As String, ByVal type As DataTypeEnum, ByVal value As Object, ByVal dflt As Object)
            Dim p As [Property] = Find(name)
            If p IsNot Nothing Then
                If Not Object.Equals(p.Value, value) Then p.Value = value
            ElseIf Not Object.Equals(value, dflt) Then
                Append(New [Property] With {.Name = name, .Type = type, .Value = value})
            End If
        End Sub
    End Class

    Public Class Index
        Public Property Name As String
        Public Property IgnoreNulls As Boolean
        Public Property Primary As Boolean
        Public Property Unique As Boolean
        ''' <summary>A Fields collection of the indexed fields (only their names count).</summary>
        Public Property Fields As Object = New Fields()
    End Class

    Public Class Indexes
        Private ReadOnly Owner As TableDef
        Friend ReadOnly Pending As New List(Of Index)
        Friend Sub New(ByVal owner As TableDef)
            Me.Owner = owner
        End Sub
        Private Function All() As List(Of Index)
            If Not Owner.InFile Then Return Pending
            Dim result As New List(Of Index)
            ' seq, name, unique, origin, partial
            For Each r As Object() In Rows(Owner.Db.Con, "PRAGMA index_list(" & Q(Owner.Name) & ")")
                Dim idx As New Index With {.Name = CStr(r(1)), .Unique = CLng(r(2)) <> 0, .Primary = CStr(r(3)) = "pk"}
                For Each c As Object() In Rows(Owner.Db.Con, "PRAGMA index_info(" & Q(idx.Name) & ")").OrderBy(Function(x) CLng(x(0)))
                    idx.Fields.Append(New Field With {.Name = CStr(c(2))})
                Next
                result.Insert(0, idx)
            Next
            Return result
        End Function
        Public ReadOnly Property Count As Short
            Get
                Return All().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Object) As Index
            Get
                Dim idx As Index = Pick(All(), index, Function(x) x.Name)
                If idx Is Nothing Then Fail(3265, "Item not found in this collection.")
                Return idx
            End Get
        End Property
        ''' <summary>On a table in the file the index is created (CREATE INDEX).</summary>
        Public Sub Append(ByVal obj As Object)
            If Owner.InFile Then Create(obj) Else Pending.Add(obj)
        End Sub
        Friend Sub Create(ByVal idx As Index)
            Dim names As New List(Of String)
            If idx.Fields IsNot Nothing Then
                For Each f As Field In idx.Fields
                    names.Add(Q(f.Name))
                Next
            End If
            If names.Count = 0 Then Fail(3264, "No field defined--cannot append Index.")
            ' Primary gives only a UNIQUE index, not the table's primary key, and IgnoreNulls is
            ' not used. DAO, unlike this stub, makes such an index the primary key and leaves null
            ' keys out of an IgnoreNulls index.
            Exec(Owner.Db.Con, "CREATE " & If(idx.Unique OrElse idx.Primary, "UNIQUE ", "") & "INDEX " & Q(idx.Name) & " ON " & Q(Owner.Name) & " (" & String.Join(", ", names) & ")")
        End Sub
    End Class

    Public Class Relation
        Private ReadOnly _Fields As New Fields()
        Public Property Name As String
        Public Property Table As String
        Public Property ForeignTable As String
        Public Property Attributes As Integer
        Public ReadOnly Property Fields As Fields
            Get
                Return _Fields
            End Get
        End Property
        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Return New Field With {.Name = Name}
        End Function
    End Class

    ''' <summary>The relations kept in the file's table MSysRelations, one row per pair of fields.</summary>
    Public Class Relations
        Private Const Table As String = "MSysRelations"
        Private ReadOnly Db As Database
        Friend Sub New(ByVal db As Database)
            Me.Db = db
        End Sub
        Private Function All() As List(Of Relation)
            Dim result As New List(Of Relation)
            If Not TableExists(Db.Con, Table) Then Return result
            For Each r As Object() In Rows(Db.Con, "SELECT Name, TableName, ForeignTable, Attributes, FieldName, ForeignName FROM " & Table & " ORDER BY rowid")
                Dim rel As Relation = result.FirstOrDefault(Function(x) x.Name = CStr(r(0)))
                If rel Is Nothing Then
                    rel = New Relation With {.Name = CStr(r(0)), .Table = CStr(r(1)), .ForeignTable = CStr(r(2)), .Attributes = CInt(r(3))}
                    result.Add(rel)
                End If
                rel.Fields.Append(New Field With {.Name = CStr(r(4)), .ForeignName = CStr(r(5))})
            Next
            Return result
        End Function
        Public ReadOnly Property Count As Short
            Get
                Return All().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Object) As Relation
            Get
                Dim rel As Relation = Pick(All(), index, Function(x) x.Name)
                If rel Is Nothing Then Fail(3265, "Item not found in this collection.")
                Return rel
            End Get
        End Property
        Public Sub Append(ByVal obj As Object)
            Dim rel As Relation = obj
            If All().Any(Function(x) String.Equals(x.Name, rel.Name, StringComparison.OrdinalIgnoreCase)) Then Fail(3012, "Object '" & rel.Name & "' already exists.")
            If rel.Fields.Count = 0 Then Fail(3366, "Cannot append a relation with no fields defined.")
            ' Relations here are only rows in MSysRelations and no foreign key is made. Attributes
            ' are stored without effect, and rows that break the relation are accepted, unlike
            ' DAO, which enforces referential integrity unless the attributes say not to.
            Exec(Db.Con, "CREATE TABLE IF NOT EXISTS " & Table & " (Name TEXT, TableName TEXT, ForeignTable TEXT, Attributes INTEGER, FieldName TEXT, ForeignName TEXT)")
            For Each f As Field In rel.Fields
                Exec(Db.Con, "INSERT INTO " & Table & " (Name, TableName, ForeignTable, Attributes, FieldName, ForeignName) VALUES (?, ?, ?, ?, ?, ?)", rel.Name, rel.Table, rel.ForeignTable, rel.Attributes, f.Name, f.ForeignName)
            Next
        End Sub
    End Class
End Namespace
