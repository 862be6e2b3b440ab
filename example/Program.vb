''' <summary>
''' Switches the shared settings to ODBC with the connection string from args(0), then prints each
''' lookup table tab-separated, with a blank line after each.
''' </summary>
Module Program

    Sub Main(args As String())
        dsnCompType = "ODBC"
        dsnCompStr = args(0)
        For Each dt As DataTable In {GetProjects(), GetItemCode(), GetItemGroup(), GetItemType(), GetCtrlItems()}
            For Each r As DataRow In dt.Rows
                Console.WriteLine(String.Join(vbTab, r.ItemArray))
            Next
            Console.WriteLine()
        Next
    End Sub

End Module
