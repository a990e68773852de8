' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): converts the value to its OleDbType, as OLE DB does, and sends it
' to PostgreSQL as numeric, varchar or timestamp.
Imports System.Data.Common
Imports Npgsql
Imports NpgsqlTypes

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Decimal] = 14
        DBTimeStamp = 135
        VarChar = 200
    End Enum

    Public Class OleDbParameter
        Inherits DbParameter

        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Property OleDbType As OleDbType

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer,
                       ByVal direction As ParameterDirection, ByVal isNullable As Boolean,
                       ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String,
                       ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Friend Function ToNpgsql() As NpgsqlParameter
            Dim npgParm As New NpgsqlParameter With {.Value = DBNull.Value}
            Dim blnNull As Boolean = Value Is Nothing OrElse IsDBNull(Value)

            ' Direction is never read, so unlike the real provider no output value ever comes
            ' back.
            Select Case OleDbType
                Case OleDbType.Decimal
                    npgParm.NpgsqlDbType = NpgsqlDbType.Numeric
                    If Not blnNull Then npgParm.Value = Convert.ToDecimal(Value)
                Case OleDbType.VarChar
                    npgParm.NpgsqlDbType = NpgsqlDbType.Varchar
                    If Not blnNull Then npgParm.Value = Convert.ToString(Value)
                Case OleDbType.DBTimeStamp
                    npgParm.NpgsqlDbType = NpgsqlDbType.Timestamp
                    If Not blnNull Then npgParm.Value = Convert.ToDateTime(Value)
            End Select
            Return npgParm
        End Function

        ' Required by DbParameter; no program calls it.
        Public Overrides Sub ResetDbType()
            ' The real parameter resets its type so that it is inferred from Value again; this one
            ' throws.
            Throw New NotSupportedException()
        End Sub

    End Class

End Namespace
