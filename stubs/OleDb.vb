' Stand-in for the OLE DB provider SQLOLEDB, which is COM and which Mono lacks ("OleDb is not
' implemented"). Compiled into PelbeDor only where the machine is not Windows. It holds just what
' StartF calls, turns the SQL Server connection string into one for the MariaDB ODBC driver that
' stands in for SQL Server, and hands every call on to System.Data.Odbc.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Anslutning As Odbc.OdbcConnection

        ' "Data Source=host,port;Initial Catalog=db;User ID=user;Password=pwd;" as SQLOLEDB takes it.
        Public Sub New(connectionString As String)
            Dim delar As New Common.DbConnectionStringBuilder()
            delar.ConnectionString = connectionString
            Dim kalla() As String = CStr(delar("Data Source")).Split(","c)
            Anslutning = New Odbc.OdbcConnection("Driver={MariaDB Unicode};Server=" & kalla(0) & ";Port=" & kalla(1) &
                ";Database=" & delar("Initial Catalog") & ";Uid=" & delar("User ID") & ";Pwd=" & delar("Password"))
        End Sub

        Public Sub Open()
            Anslutning.Open()
        End Sub

        Public Sub Close()
            Anslutning.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Kommando As Odbc.OdbcCommand

        Public Sub New(sql As String, connection As OleDbConnection)
            Kommando = New Odbc.OdbcCommand(sql, connection.Anslutning)
        End Sub

        Public ReadOnly Property Parameters As Odbc.OdbcParameterCollection
            Get
                Return Kommando.Parameters
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Kommando.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Lasare As Odbc.OdbcDataReader

        Friend Sub New(reader As Odbc.OdbcDataReader)
            Lasare = reader
        End Sub

        Public Function Read() As Boolean
            Return Lasare.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Lasare(name)
            End Get
        End Property

        Public Sub Close()
            Lasare.Close()
        End Sub
    End Class
End Namespace
