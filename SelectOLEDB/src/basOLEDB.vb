' Holds one shared OLE DB connection that the logon form configures and opens.
Imports System.Data.OleDb

Module basOLEDB
    Public p_odbConn As New OleDbConnection

End Module
