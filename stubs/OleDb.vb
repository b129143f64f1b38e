' Stand-in for System.Data.OleDb, which Mono does not implement and whose Jet provider does not
' exist here: the same type names, compiled into the program, hand every call on to SQLite through
' Mono.Data.Sqlite on the file that "Data Source=" names. Jet's Month() and Day() are registered as
' SQLite functions over dates stored as ISO text.
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly _cadena As String
        Friend ReadOnly Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(FuncionMes))
            SqliteFunction.RegisterFunction(GetType(FuncionDia))
        End Sub

        Public Sub New(ByVal connectionString As String)
            _cadena = connectionString
            Sqlite = New SqliteConnection("Data Source=" & DataSource & ";Version=3")
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _cadena
            End Get
        End Property

        ''' <summary>The file after "Data Source=", with a backslash read as a directory separator.</summary>
        Public ReadOnly Property DataSource As String
            Get
                For Each parte As String In _cadena.Split(";"c)
                    Dim clave() As String = parte.Split(New Char() {"="c}, 2)
                    If clave.Length = 2 AndAlso clave(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return clave(1).Trim.Replace("\", "/")
                    End If
                Next
                Return ""
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly _comando As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            _comando = New SqliteCommand(cmdText, connection.Sqlite)
        End Sub

        ''' <summary>Positional "?" parameters, in the order they are added.</summary>
        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return _comando.Parameters
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteCommand
            Get
                Return _comando
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return _comando.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _comando.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _adaptador As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            _adaptador = New SqliteDataAdapter(New SqliteCommand(selectCommandText, selectConnection.Sqlite))
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _adaptador = New SqliteDataAdapter(selectCommand.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return _adaptador.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return _adaptador.Fill(dataTable)
        End Function
    End Class

    ''' <summary>Jet's Month(date): the month of an ISO date, or NULL.</summary>
    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncionMes
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return ParteDeFecha(args(0), Function(fecha) fecha.Month)
        End Function
    End Class

    ''' <summary>Jet's Day(date): the day of the month of an ISO date, or NULL.</summary>
    <SqliteFunction(Name:="Day", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncionDia
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return ParteDeFecha(args(0), Function(fecha) fecha.Day)
        End Function
    End Class

    Friend Module FechasIso
        ''' <summary>The part of a date held as ISO text, or NULL when it holds none.</summary>
        Friend Function ParteDeFecha(ByVal valor As Object, ByVal parte As Func(Of Date, Integer)) As Object
            If TypeOf valor Is Date Then Return parte(CDate(valor))
            Dim fecha As Date
            If valor IsNot Nothing AndAlso Not IsDBNull(valor) AndAlso
               Date.TryParse(valor.ToString, CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then Return parte(fecha)
            Return DBNull.Value
        End Function
    End Module

End Namespace
