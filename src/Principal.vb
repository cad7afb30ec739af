''' <summary>
''' Prints the statements of SQLsMenus.CarregaQuerySQL, one a line, to be run on the ERP's
''' SQL Server database.
''' </summary>
Module Principal
    Sub Main()
        For Each SQL In New Scripts_ERP.SQLsMenus().CarregaQuerySQL()
            Console.WriteLine(SQL)
        Next
    End Sub
End Module
