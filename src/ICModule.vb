''' <summary>
''' Runs four fixed inventory lookup queries through getdata with the shared dsnCompType and
''' dsnCompStr, returning each result as a sorted DataTable.
''' </summary>
Module ICModule
    Function GetItemCode() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select * from icitems order by itemdesc")
    End Function
    ''' <summary>
    ''' Returns only the itemgroup column, unlike the select * lookups for items and controls.
    ''' </summary>
    Function GetItemGroup() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select itemgroup from icitemgroup order by itemgroup")
    End Function
    Function GetItemType() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select itemType from icitemType order by itemtype")
    End Function
    Function GetCtrlItems() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select * from icitemctrl order by ctrldesc")
    End Function
End Module
