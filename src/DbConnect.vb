''' <summary>
''' Connects the screens to the SQL Server named in App.config (connection string "ZaikoChk":
''' server, user and password), using the catalog typed on the screen.
''' </summary>
Public Class DbConnect

    ''' <summary>
    ''' Opens a connection to the catalog and hands it back through connection. The connection is
    ''' handed back only once it is open, so a failed connect throws and leaves the caller's earlier
    ''' connection as it was.
    ''' </summary>
    Public Sub ConnectDb(ByVal catalog As String, ByRef connection As SqlConnection)
        Dim builder As New SqlConnectionStringBuilder(System.Configuration.ConfigurationManager.ConnectionStrings("ZaikoChk").ConnectionString)
        builder.InitialCatalog = catalog
        Dim opened As New SqlConnection(builder.ConnectionString)
        opened.Open()
        connection = opened
    End Sub

End Class
