' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): reads the rows of an Npgsql data reader.
Imports Npgsql

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader

        Private ReadOnly m_npgReader As NpgsqlDataReader

        Friend Sub New(ByVal npgReader As NpgsqlDataReader)
            m_npgReader = npgReader
        End Sub

        Public Function Read() As Boolean
            Return m_npgReader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_npgReader(name)
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return m_npgReader.IsClosed
            End Get
        End Property

        Public Sub Close()
            m_npgReader.Close()
        End Sub

    End Class

End Namespace
