' Stand-in for the Jet 4.0 OLE DB provider, which is a Windows DLL that Mono cannot load.
' It holds only the OleDb classes and members that the forms call, in the global namespace so
' that the forms' "Imports System.Data.OleDb" binds to them, and hands the work on to SQLite
' through Mono.Data.Sqlite. The database file is an SQLite file made from db_wp_vb_net.sql.
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Friend ReadOnly Koneksi As SqliteConnection
    ' The commands and readers made on it: like Jet, Close ends them, and SQLite lets the file go
    ' only once their statements are gone.
    Friend ReadOnly Dibuat As New List(Of IDisposable)

    Public Sub New(ByVal connectionString As String)
        ' Data Source ends in "\db_wp_vb_net.mdb ": drop the trailing space and use this
        ' platform's directory separator. Like Jet, a missing file is not made.
        Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
        Dim file As String = builder("Data Source").ToString.Trim.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Koneksi = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
    End Sub

    Public Sub Open()
        Koneksi.Open()
    End Sub

    Public Sub Close()
        For Each dibuka In Enumerable.Reverse(Dibuat)
            dibuka.Dispose()
        Next
        Koneksi.Close()
    End Sub
End Class

Public Class OleDbCommand
    Private ReadOnly perintah As SqliteCommand
    Private ReadOnly koneksi As OleDbConnection
    Public ReadOnly Parameters As OleDbParameterCollection

    Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
        perintah = New SqliteCommand(sql, connection.Koneksi)
        koneksi = connection
        koneksi.Dibuat.Add(perintah)
        Parameters = New OleDbParameterCollection(perintah)
    End Sub

    Public Function ExecuteNonQuery() As Integer
        Return perintah.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader() As OleDbDataReader
        Dim pembaca As SqliteDataReader = perintah.ExecuteReader()
        koneksi.Dibuat.Add(pembaca)
        Return New OleDbDataReader(pembaca)
    End Function

    Public Sub Dispose()
        perintah.Dispose()
    End Sub
End Class

Public Class OleDbParameterCollection
    Private ReadOnly perintah As SqliteCommand

    Friend Sub New(ByVal command As SqliteCommand)
        perintah = command
    End Sub

    ' As in OleDb, the name is not used: the values bind to the ? placeholders in the order
    ' they are added, so each goes in unnamed.
    Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
        perintah.Parameters.Add(New SqliteParameter With {.Value = value})
    End Sub
End Class

Public Class OleDbDataReader
    Private ReadOnly pembaca As SqliteDataReader

    Friend Sub New(ByVal reader As SqliteDataReader)
        pembaca = reader
    End Sub

    Public Function Read() As Boolean
        Return pembaca.Read()
    End Function

    Default Public ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return pembaca(name)
        End Get
    End Property
End Class

Public Class OleDbDataAdapter
    Private ReadOnly adapter As SqliteDataAdapter

    Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
        adapter = New SqliteDataAdapter(sql, connection.Koneksi)
        connection.Dibuat.Add(adapter.SelectCommand)
    End Sub

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        Return adapter.Fill(dataTable)
    End Function
End Class
