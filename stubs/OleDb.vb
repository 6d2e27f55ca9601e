' Stand-in for the Access database engine (Microsoft.ACE.OLEDB.12.0) behind System.Data.OleDb, which
' Mono does not implement. It declares only the members that hsln calls and hands the SQL to SQLite
' through Mono.Data.Sqlite: on this machine every .mdb and data file is a SQLite database file.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As SqliteConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Opens the file that "Provider=...;Data Source=PATH" names; PATH is Windows-style. As with the
        ' engine, a missing file is an error and no new file is made.
        Public Sub Open()
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim fileName As String = CStr(builder("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Could not find file '" & fileName & "'.", fileName)
            Inner = New SqliteConnection("Data Source=" & fileName)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly inner As New SqliteCommand()

        Public Sub New()
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            inner.CommandText = sql
            inner.Connection = connection.Inner
        End Sub

        Public ReadOnly Property Parameters As New OleDbParameterCollection(inner)

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(inner.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly command As SqliteCommand

        Friend Sub New(command As SqliteCommand)
            Me.command = command
        End Sub

        ' The engine binds each ? by position and ignores the name; a SqliteParameter without a name
        ' binds the same way.
        Public Sub AddWithValue(parameterName As String, value As Object)
            command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly inner As SqliteDataReader

        Friend Sub New(inner As SqliteDataReader)
            Me.inner = inner
        End Sub

        Public Function Read() As Boolean
            Return inner.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return inner(name)
            End Get
        End Property

        Public Sub Close()
            inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Friend ReadOnly Inner As New SqliteDataAdapter()

        Public Sub New()
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            Inner.SelectCommand = New SqliteCommand(sql, connection.Inner)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ' Builds the adapter's update command from the table's primary key, which it needs.
    Public Class OleDbCommandBuilder
        Implements IDisposable
        Private ReadOnly inner As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub

        Public Function GetUpdateCommand() As SqliteCommand
            Return inner.GetUpdateCommand()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            inner.Dispose()
        End Sub
    End Class

    ' Access's Val() in SQL: the number at the start of the text, 0 where there is none. Mono.Data.Sqlite
    ' finds this class by its attribute and registers it on every connection.
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class ValFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return Val(Convert.ToString(args(0)))
        End Function
    End Class
End Namespace
