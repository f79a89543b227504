' STAND-IN for the outside library Microsoft.Office.Interop.Access (+Dao), which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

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
        acViewPreview = 2
    End Enum
    Public Class AccessObject
        Public ReadOnly Property Name As String
    End Class
    Public Class AllObjects
        Public ReadOnly Property Count As Integer
        Default Public ReadOnly Property Item(ByVal index As Object) As AccessObject
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public Class CurrentProject
        Public ReadOnly Property AllReports As New AllObjects
    End Class
    Public Class DoCmd
        Public Sub DeleteObject(ByVal ObjectType As AcObjectType, ByVal ObjectName As Object)
        End Sub
        Public Sub TransferDatabase(ByVal TransferType As AcDataTransferType, ByVal DatabaseType As Object, ByVal DatabaseName As Object, ByVal ObjectType As AcObjectType, ByVal Source As Object, ByVal Destination As Object, ByVal StructureOnly As Object)
        End Sub
        Public Sub NavigateTo(ByVal Category As Object)
        End Sub
        Public Sub RunCommand(ByVal Command As AcCommand)
        End Sub
        Public Sub OpenReport(ByVal ReportName As Object, Optional ByVal View As AcView = AcView.acViewPreview, Optional ByVal FilterName As Object = Nothing, Optional ByVal WhereCondition As Object = Nothing)
        End Sub
    End Class
    Public Class Application
        Public ReadOnly Property DBEngine As New Dao.DBEngine
        Public ReadOnly Property CurrentProject As New CurrentProject
        Public ReadOnly Property DoCmd As New DoCmd
        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property
        Public Property Visible As Boolean
        Public Sub OpenCurrentDatabase(ByVal filepath As String, Optional ByVal Exclusive As Boolean = False)
        End Sub
        Public Sub CloseCurrentDatabase()
        End Sub
    End Class
    Public Class ApplicationClass
        Inherits Application
    End Class
End Namespace
Namespace Global.Microsoft.Office.Interop.Access.Dao
    Public Enum DataTypeEnum
        dbBoolean = 1
        dbInteger = 3
        dbText = 10
    End Enum
    Public Class DBEngine
        Public Function OpenDatabase(ByVal Name As String) As Database
            Return Nothing
        End Function
    End Class
    Public Class [Property]
        Public Property Name As String
        Public Property Value As Object
    End Class
    Public Class Properties
        Public ReadOnly Property Count As Integer
        Default Public ReadOnly Property Item(ByVal index As Object) As [Property]
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Delete(ByVal Name As String)
        End Sub
        Public Sub Refresh()
        End Sub
        Public Sub Append(ByVal obj As Object)
        End Sub
    End Class
    Public Class Field
        Public Property Name As String
        Public Property Type As Short
        Public Property Size As Integer
        Public Property Attributes As Integer
        Public Property AllowZeroLength As Boolean
        Public Property Required As Boolean
        Public Property DefaultValue As Object
        Public Property ValidationText As String
        Public Property ValidationRule As String
        Public Property OrdinalPosition As Short
        Public Property ForeignName As String
        Public ReadOnly Property Properties As New Properties
        Public Function CreateProperty(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Value As Object = Nothing) As [Property]
            Return Nothing
        End Function
    End Class
    Public Class Fields
        Implements IEnumerable
        Public ReadOnly Property Count As Short
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Append(ByVal obj As Object)
        End Sub
        Public Sub Refresh()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Nothing
        End Function
    End Class
    Public Class Index
        Public Property Name As String
        Public Property IgnoreNulls As Boolean
        Public Property Primary As Boolean
        Public Property Unique As Boolean
        Public Property Fields As Object
    End Class
    Public Class Indexes
        Public ReadOnly Property Count As Short
        Default Public ReadOnly Property Item(ByVal index As Object) As Index
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Append(ByVal obj As Object)
        End Sub
    End Class
    Public Class TableDef
        Public Property Name As String
        Public ReadOnly Property Fields As New Fields
        Public ReadOnly Property Indexes As New Indexes
        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Return Nothing
        End Function
        Public Function CreateIndex(Optional ByVal Name As Object = Nothing) As Index
            Return Nothing
        End Function
    End Class
    Public Class TableDefs
        Public ReadOnly Property Count As Short
        Default Public ReadOnly Property Item(ByVal index As Object) As TableDef
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Append(ByVal obj As Object)
        End Sub
    End Class
    Public Class Relation
        Public Property Name As String
        Public Property Table As String
        Public Property ForeignTable As String
        Public Property Attributes As Integer
        Public ReadOnly Property Fields As New Fields
        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Return Nothing
        End Function
    End Class
    Public Class Relations
        Public ReadOnly Property Count As Short
        Default Public ReadOnly Property Item(ByVal index As Object) As Relation
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Append(ByVal obj As Object)
        End Sub
    End Class
    Public Class Database
        Public ReadOnly Property TableDefs As New TableDefs
        Public ReadOnly Property Relations As New Relations
        Public Function CreateRelation(Optional ByVal Name As Object = Nothing, Optional ByVal Table As Object = Nothing, Optional ByVal ForeignTable As Object = Nothing, Optional ByVal Attributes As Object = Nothing) As Relation
            Return Nothing
        End Function
        Public Function CreateTableDef(Optional ByVal Name As Object = Nothing) As TableDef
            Return Nothing
        End Function
        Public Sub Close()
        End Sub
    End Class
End Namespace
