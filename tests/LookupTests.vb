''' <summary>
''' Each test gets a fresh instance whose constructor points the shared settings at an SQLite ODBC
''' database in a new temporary file, runs the schema script read relative to the working directory,
''' and seeds two rows per table. For projects, items and control items, the code order is the
''' reverse of the description order, so the expected codes prove sorting by description. Check
''' compares the column count and exactly two first-column values in order. The last test expects
''' getdata to raise OdbcException for an unknown driver.
''' </summary>
Public Class LookupTests

    Public Sub New()
        dsnCompType = "ODBC"
        dsnCompStr = "Driver=SQLite3;Database=" & Path.GetTempFileName()
        Using cn As New OdbcConnection(dsnCompStr)
            cn.Open()
            Dim cmd As New OdbcCommand(File.ReadAllText("../../../../src/schema.sql") &
                "insert into glprojects values ('P1','Zeta'),('P2','Alpha');" &
                "insert into icitems values ('I1','Zinc'),('I2','Bolt');" &
                "insert into icitemgroup values ('ZG','Zed'),('AG','Ay');" &
                "insert into icitemType values ('ZT','Zed'),('AT','Ay');" &
                "insert into icitemctrl values ('C1','Zone'),('C2','Area');", cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub Check(dt As DataTable, columns As Integer, first As String, second As String)
        Assert.Equal(columns, dt.Columns.Count)
        Assert.Equal({first, second}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
    End Sub

    <Fact> Public Sub ProjectsSortByDescription()
        Check(GetProjects(), 2, "P2", "P1")
    End Sub

    <Fact> Public Sub ItemCodesSortByDescription()
        Check(GetItemCode(), 2, "I2", "I1")
    End Sub

    <Fact> Public Sub ItemGroupsReturnOnlyTheGroup()
        Check(GetItemGroup(), 1, "AG", "ZG")
    End Sub

    <Fact> Public Sub ItemTypesReturnOnlyTheType()
        Check(GetItemType(), 1, "AT", "ZT")
    End Sub

    <Fact> Public Sub CtrlItemsSortByDescription()
        Check(GetCtrlItems(), 2, "C2", "C1")
    End Sub

    <Fact> Public Sub UnknownDriverRaises()
        Assert.Throws(Of OdbcException)(Function() getdata("ODBC", "Driver=NoSuchDriver", "select 1"))
    End Sub

End Class
