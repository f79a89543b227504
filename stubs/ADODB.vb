' STAND-IN for the outside library ADODB, which can't be had here: only the members the program calls.
Imports System.Drawing
Imports System.Windows.Forms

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
        Public Property Value As Object
    End Class
    Public Class Fields
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public Class Recordset
        Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Object, ByVal CursorType As CursorTypeEnum, ByVal LockType As LockTypeEnum)
        End Sub
        Public ReadOnly Property EOF As Boolean
        Public ReadOnly Property Fields As New Fields
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return Nothing
            End Get
        End Property
        Public Sub MoveNext()
        End Sub
        Public Sub Close()
        End Sub
    End Class
    Public Class Connection
        Public ReadOnly Property State As Integer
        Public Function Execute(ByVal CommandText As String) As Recordset
            Return Nothing
        End Function
        Public Sub Close()
        End Sub
    End Class
    Public Class Parameter
    End Class
    Public Class Parameters
        Public Sub Append(ByVal p As Object)
        End Sub
    End Class
    Public Class Command
        Public Property ActiveConnection As Object
        Public Property CommandType As CommandTypeEnum
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters
        Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
            Return Nothing
        End Function
        Public Function Execute() As Recordset
            Return Nothing
        End Function
    End Class
End Namespace
