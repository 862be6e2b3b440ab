''' <summary>
''' Each function hands getdata the shared dsnCompType and dsnCompStr settings with one fixed,
''' sorted query and returns the resulting DataTable; none keeps state, so the functions can be
''' called in any order.
''' </summary>
Module ICModule

    Public Function GetProjects() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select * from glprojects order by projdesc")
    End Function
    '-------------------------------------------------------------
    Public Function GetItemCode() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select * from icitems order by itemdesc")
    End Function

    Public Function GetItemGroup() As DataTable
        ' Returns only the itemgroup column, unlike the select * lookups.
        Return getdata(dsnCompType, dsnCompStr, "select itemgroup from icitemgroup order by itemgroup")
    End Function


    Public Function GetItemType() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select itemType from icitemType order by itemtype")
    End Function

    Public Function GetCtrlItems() As DataTable
        Return getdata(dsnCompType, dsnCompStr, "select * from icitemctrl order by ctrldesc")
    End Function
   

End Module
