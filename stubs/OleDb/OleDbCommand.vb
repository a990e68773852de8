' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): runs the command through Npgsql on the connection's PostgreSQL server.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly m_parameters As New OleDbParameterCollection

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction
        Public Shadows Property Connection As OleDbConnection

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return m_parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return m_parameters
            End Get
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToNpgsql().ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            ' The real command returns an OleDbDataReader here, while this one hands back the
            ' Npgsql reader itself. The adapter's Fill reads through this path.
            Return ToNpgsql().ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using npgCmd As NpgsqlCommand = ToNpgsql()
                Return npgCmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using npgCmd As NpgsqlCommand = ToNpgsql()
                Return npgCmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' OLE DB binds parameters by position: each marker outside quoted strings, ? or :NAME,
        ''' becomes $1, $2, ... and takes the parameter at that position. Like the provider, it
        ''' refuses a command that holds parameters past the last marker.
        ''' </summary>
        Private Function ToNpgsql() As NpgsqlCommand
            Dim npgCmd As New NpgsqlCommand With {.Connection = Connection.NpgsqlConnection}

            npgCmd.CommandText = Regex.Replace(CommandText, "'[^']*'|\?|(?<!:):[A-Za-z]\w*",
                Function(m As Match)
                    If m.Value.StartsWith("'") Then Return m.Value
                    npgCmd.Parameters.Add(m_parameters.Item(npgCmd.Parameters.Count).ToNpgsql())
                    Return "$" & npgCmd.Parameters.Count
                End Function)
            If npgCmd.Parameters.Count < m_parameters.Count Then
                Throw New InvalidOperationException(m_parameters.Count & " parameters are bound to " & npgCmd.Parameters.Count & " markers.")
            End If
            Return npgCmd
        End Function

        ' Required by DbCommand; no program calls them.
        Public Overrides Sub Cancel()
            ' The real Cancel does nothing when no command is running, but this one always throws.
            Throw New NotSupportedException()
        End Sub

        Public Overrides Sub Prepare()
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            ' The real command returns a new OleDbParameter here; this one throws, so
            ' CreateParameter fails.
            Throw New NotSupportedException()
        End Function

    End Class

End Namespace
