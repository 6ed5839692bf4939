''' <summary>
''' Holds the shared provider name and connection string, and getdata runs one SQL query through
''' that provider's factory into a new DataTable.
''' </summary>
Module DataModule
    ' The company database: an ADO.NET provider invariant name and its connection string.
    Public dsnCompType As String = "System.Data.SqlClient"
    Public dsnCompStr As String = My.MySettings.Default.MyConnStr

    Function getdata(ByVal type As String, ByVal connStr As String, ByVal sql As String) As DataTable
        Dim factory = Common.DbProviderFactories.GetFactory(type)
        Dim table As New DataTable
        ' Using closes both objects even when Fill throws, and the exception then reaches the
        ' caller.
        Using conn = factory.CreateConnection(), adapter = factory.CreateDataAdapter()
            conn.ConnectionString = connStr
            conn.Open()
            adapter.SelectCommand = conn.CreateCommand()
            adapter.SelectCommand.CommandText = sql
            adapter.Fill(table)
        End Using
        Return table
    End Function
End Module
