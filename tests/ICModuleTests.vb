''' <summary>
''' Checks the four query functions and getdata against a local PostgreSQL database over ODBC; the
''' constructor rewrites the shared module fields first, and each test compares a flattened table
''' string.
''' </summary>
Public Class ICModuleTests
    Sub New()
        dsnCompType = "System.Data.Odbc"
        dsnCompStr = "Driver={PostgreSQL Unicode};Server=localhost;Database=enadb2000;Uid=postgres;Pwd=postgres"
    End Sub

    ' Rows separated by ";", columns by ",".
    Private Shared Function Rows(ByVal table As DataTable) As String
        ' Example: rows (B2,Bolt) and (C3,Nut) give "B2,Bolt;C3,Nut".
        Return String.Join(";", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    <Fact> Sub GetItemCodeReturnsEveryColumnByDescription()
        Assert.Equal("B2,Bolt;C3,Nut;A1,Widget", Rows(GetItemCode()))
    End Sub

    <Fact> Sub GetItemGroupReturnsTheGroupColumnInOrder()
        Assert.Equal("Parts;Tools", Rows(GetItemGroup()))
    End Sub

    <Fact> Sub GetItemTypeReturnsTheTypeColumnInOrder()
        Assert.Equal("Service;Stock", Rows(GetItemType()))
    End Sub

    <Fact> Sub GetCtrlItemsReturnsEveryColumnByDescription()
        Assert.Equal("C2,Discount;C1,Tax", Rows(GetCtrlItems()))
    End Sub

    <Fact> Sub GetdataThrowsTheProvidersErrorForAMissingTable()
        ' getdata catches nothing, so the ODBC provider's own exception surfaces unwrapped.
        Assert.Throws(Of Odbc.OdbcException)(Function() getdata(dsnCompType, dsnCompStr, "select * from nosuchtable"))
    End Sub
End Class
