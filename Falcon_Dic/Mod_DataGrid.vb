''' <summary>
''' Tables shown in grids.
''' </summary>
Public Module Mod_DataGrid

    ''' <summary>
    ''' Shows the rows of Table_Name (through its view when there is one) under Criterion in each
    ''' grid, columns named after the table's; the columns are there even with no rows. With
    ''' Search_Setting SS_Required an empty Criterion shows no rows.
    ''' </summary>
    Public Sub Load_Sub_Tables_DataGridView(Table_Name As String, Grids() As DataGridView, Optional Criterion As String = "", Optional Order_By As String = "",
                                            Optional Reserved_1 As Boolean = False, Optional Columns() As String = Nothing, Optional Data_Base As String = "",
                                            Optional Reserved_2 As Boolean = False, Optional Search_Setting As Integer = -1, Optional Reserved_3 As Boolean = False)
        Dim Where As String = If(Criterion, "")
        If Search_Setting = SS_Required AndAlso Where.Trim.Length = 0 Then Where = "1 = 0"
        Dim Rows = Get_DataTable("SELECT " & If(Columns Is Nothing OrElse Columns.Length = 0, "*", String.Join(", ", Columns)) & " FROM " &
                                 Get_View_Or_Table(Table_Name) & If(Where.Trim.Length > 0, " WHERE " & Where, "") &
                                 " ORDER BY " & If(If(Order_By, "").Trim.Length > 0, Order_By, "`id`"))
        For Each Grid In Grids
            ' A loaded grid lists the rows alone, with no new-row line (Mono shows one even on a
            ' read-only grid). Columns rebuilt while auto-sizing fail in Mono (see Fit_Grids_To_Mono).
            Grid.AllowUserToAddRows = False
            Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Fill_Grid(Grid, Rows)
        Next
    End Sub

    ''' <summary>Shows the rows in the grid, a column for each of theirs.</summary>
    Friend Sub Fill_Grid(Grid As DataGridView, Rows As DataTable)
        Grid.Rows.Clear()
        Grid.Columns.Clear()
        For Each Column As DataColumn In Rows.Columns
            Grid.Columns.Add(Column.ColumnName, Column.ColumnName)
        Next
        For Each Row As DataRow In Rows.Rows
            Grid.Rows.Add(Row.ItemArray)
        Next
    End Sub

End Module
