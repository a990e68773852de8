''' <summary>
''' Keeps one OLE DB connection that the whole program shares.
''' </summary>
Module basOLEDB
    ''' <summary>
    ''' Created with no connection string, so it starts closed until one is set and it is opened.
    ''' </summary>
    Public p_odbConn As New System.Data.OleDb.OleDbConnection()
End Module
