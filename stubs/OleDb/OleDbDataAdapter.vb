' Stands in for the OLE DB provider where none is installed (Mono's System.Data.OleDb throws
' NotImplementedException): the framework's Fill and Update do the work through OleDbCommand.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace
