' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): opens the service named in Data Source, in Oracle's easy-connect form
' host[:port]/service, as a database on a PostgreSQL server through Npgsql.
Imports System.Data.Common
Imports Npgsql

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private m_npgConn As NpgsqlConnection

        Public Overrides Property ConnectionString As String = ""

        Friend ReadOnly Property NpgsqlConnection As NpgsqlConnection
            Get
                Return m_npgConn
            End Get
        End Property

        Public Overrides Sub Open()
            Dim cnct As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            ' Provider is never read here, though the real connection refuses a connection string
            ' without one.
            Dim strSource As String = CStr(cnct("Data Source"))
            Dim strHost() As String = strSource.Split("/"c)(0).Split(":"c)
            Dim npgCnct As New NpgsqlConnectionStringBuilder With {
                .Host = strHost(0),
                .Port = If(strHost.Length > 1, CInt(strHost(1)), 1521),
                .Database = strSource.Substring(strSource.IndexOf("/"c) + 1),
                .Username = CStr(cnct("User id")),
                .Password = CStr(cnct("Password"))}

            ' Opening again replaces the live connection, where the real connection throws because
            ' it is already open.
            m_npgConn = New NpgsqlConnection(npgCnct.ConnectionString)
            m_npgConn.Open()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(m_npgConn Is Nothing, ConnectionState.Closed, m_npgConn.State)
            End Get
        End Property

        Public Overrides Sub Close()
            If m_npgConn IsNot Nothing Then m_npgConn.Close()
        End Sub

        ' Required by DbConnection; no program calls them.
        Public Overrides ReadOnly Property Database As String
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Throw New NotSupportedException()
        End Function

    End Class

End Namespace
