''' <summary>
''' Main switches the shared provider to ODBC, then prints each of four query results under its
''' name, one tab-separated line per row.
''' </summary>
Module Program
    ' dsnCompStr comes from the MyConnStr setting in App.config.
    Sub Main()
        dsnCompType = "System.Data.Odbc"
        Show("GetItemCode", GetItemCode())
        Show("GetItemGroup", GetItemGroup())
        Show("GetItemType", GetItemType())
        Show("GetCtrlItems", GetCtrlItems())
    End Sub

    Sub Show(ByVal name As String, ByVal table As DataTable)
        Console.WriteLine(name)
        For Each row As DataRow In table.Rows
            Console.WriteLine(String.Join(vbTab, row.ItemArray))
        Next
    End Sub
End Module
