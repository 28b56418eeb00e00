' Stand-in for the System.Data.OleDb classes that Form3 and Ports call, built in only outside
' Windows: Mono does not implement OleDb and the Jet engine behind GSMUSB.mdb is Windows-only.
' It hands the work on to SQLite (Mono.Data.Sqlite); a database file that does not exist yet
' is made from the .sql file of the same name beside it.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Baglanti As SqliteConnection
        Private ReadOnly Dosya As String

        Public Sub New(ByVal connectionString As String)
            Dim Ayarlar As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dosya = CStr(Ayarlar("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Baglanti = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = Dosya}.ToString())
        End Sub

        Public Sub Open()
            Dim Sema As String = Nothing
            If Not IO.File.Exists(Dosya) Then Sema = IO.File.ReadAllText(IO.Path.ChangeExtension(Dosya, ".sql"))
            Baglanti.Open()
            If Sema IsNot Nothing Then
                Using Komut As New SqliteCommand(Sema, Baglanti)
                    Komut.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Baglanti.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Baglanti.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly Komut As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Komut = New SqliteCommand(cmdText, connection.Baglanti)
            Parameters = New OleDbParameterCollection(Komut.Parameters)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Komut.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Komut.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Komut.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Liste As SqliteParameterCollection

        Friend Sub New(ByVal Liste As SqliteParameterCollection)
            Me.Liste = Liste
        End Sub

        ' OleDb binds ? parameters by position whatever their name; SQLite binds unnamed ones in order.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Liste.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Okuyucu As SqliteDataReader

        Friend Sub New(ByVal Okuyucu As SqliteDataReader)
            Me.Okuyucu = Okuyucu
        End Sub

        Public Function Read() As Boolean
            Return Okuyucu.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Okuyucu(ordinal)
            End Get
        End Property
    End Class
End Namespace
