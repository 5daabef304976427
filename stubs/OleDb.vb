' Stand-in for System.Data.OleDb (Jet), whose Mono connection throws in its constructor: the
' members the program calls, handing the work on to SQLite through Mono.Data.Sqlite (Debian's
' libmono-sqlite4.0-cil), reached late-bound so that the program needs no reference to System.Data.
' The database file is the connection string's Data Source; Jet's bare numeric table names are
' quoted for SQLite, and parameters bind by position, as in OleDb.
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Unlike OleDb, which sends the command text unchanged, this stub puts a bare number after
    ''' FROM in double quotes, so "select * from 12" reaches SQLite as select * from "12".
    ''' </summary>
    Public Class OleDbConnection
        Private ReadOnly connectionString As String
        Friend Native As Object

        Public Sub New(ByVal connectionString As String)
            Me.connectionString = connectionString
        End Sub

        Public Sub Open()
            Dim file As String = Nothing
            For Each part As String In connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then file = part.Substring(eq + 1).Trim()
            Next
            If String.IsNullOrEmpty(file) Then Throw New InvalidOperationException("The connection string names no Data Source.")
            file = file.Replace("\"c, Path.DirectorySeparatorChar)
            Dim sqlite As Assembly = Assembly.Load("Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756")
            Native = Activator.CreateInstance(sqlite.GetType("Mono.Data.Sqlite.SqliteConnection"), "Data Source=" & file & ";FailIfMissing=True")
            Native.Open()
        End Sub

        Public Sub Close()
            If Native IsNot Nothing Then Native.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' Unlike the real AddWithValue, this returns no OleDbParameter and drops the name, so
        ''' values bind only in the order of the calls.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.sql = sql
            Me.connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Dim command As Object = connection.Native.CreateCommand()
            command.CommandText = Regex.Replace(sql, "(\bfrom\s+)(\d+)\b", "$1""$2""", RegexOptions.IgnoreCase)
            For Each value As Object In Parameters.Values
                Dim parameter As Object = command.CreateParameter()
                parameter.Value = value
                command.Parameters.Add(parameter)
            Next
            Return New OleDbDataReader(command.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly native As Object

        Friend Sub New(ByVal native As Object)
            Me.native = native
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return native.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return native.GetValue(ordinal)
            End Get
        End Property

        Public Function Read() As Boolean
            Return native.Read()
        End Function

        Public Sub Close()
            native.Close()
        End Sub
    End Class

End Namespace
