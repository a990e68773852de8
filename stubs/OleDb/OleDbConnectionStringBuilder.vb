' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): DbConnectionStringBuilder does the quoting.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Property Provider As String
            Get
                Dim value As Object = Nothing
                TryGetValue("Provider", value)
                Return CStr(value)
            End Get
            Set(ByVal value As String)
                Me("Provider") = value
            End Set
        End Property

    End Class

End Namespace
