''' <summary>
''' The search window: lists a table's rows (through its view when there is one) and hands back
''' the id of the row picked.
''' </summary>
Public Module Clas_Pesquisa

    ''' <summary>
    ''' Lists the rows of Table_Name under Criterion; the row picked goes to the form's Method(id)
    ''' (Localizar). The other arguments narrow the list: Order_By, a Title for the window.
    ''' </summary>
    Public Sub Search_Table_Dinamic(Form As Form, Method As String, Table_Name As String, Optional Criterion As String = "", Optional Order_By As String = "",
                                    Optional Columns() As String = Nothing, Optional Title As String = "", Optional Top As Integer = 0,
                                    Optional Active_Only As Boolean = False, Optional Reserved_1 As Boolean = False, Optional Reserved_2 As Boolean = False,
                                    Optional Data_Base As String = "")
        Dim Where As String = If(Criterion, "")
        If Active_Only Then Where = "`ativo` = 1" & If(Where.Trim.Length > 0, " AND (" & Where & ")", "")
        Dim Id As Double = Pick_Id(Form, Table_Name, Where, Order_By, Title, Columns, Top)
        If Id > 0 Then CallByName(Form, Method, CallType.Method, Id)
    End Sub

    ''' <summary>Shows the search window over Table_Name; the id picked, or 0 when none.</summary>
    Friend Function Pick_Id(Owner As Form, Table_Name As String, Where As String, Order_By As String, Title As String,
                            Optional Columns() As String = Nothing, Optional Top As Integer = 0) As Double
        Dim Sql As String = "SELECT " & If(Columns Is Nothing OrElse Columns.Length = 0, "*", String.Join(", ", Columns)) & " FROM " & Get_View_Or_Table(Table_Name) &
                            If(Where.Trim.Length > 0, " WHERE " & Where, "") & " ORDER BY " & If(Order_By.Trim.Length > 0, Order_By, "`id`") &
                            If(Top > 0, " LIMIT " & Top, "")
        Using Window As New Frm_Pesquisa(Get_DataTable(Sql), If(Title.Length > 0, Title, "Localizar - " & Normalize_Table_Name(Table_Name)))
            Return If(Window.ShowDialog(Owner) = DialogResult.OK, Window.Selected_Id, 0)
        End Using
    End Function

    ''' <summary>The search window: the rows in a grid; double-click, Enter or OK picks one, Esc leaves.</summary>
    Public Class Frm_Pesquisa
        Inherits Form

        Public ReadOnly Dwg_Rows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .MultiSelect = False,
                                                           .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .Name = "Dwg_Rows"}
        Public ReadOnly Property Selected_Id As Double

        Public Sub New(Rows As DataTable, Title As String)
            Text = Title
            Name = "Frm_Pesquisa"
            Width = 640
            Height = 400
            StartPosition = FormStartPosition.CenterParent
            KeyPreview = True
            Dim Btn_Ok As New Button With {.Text = "&OK", .Dock = DockStyle.Bottom}
            Controls.Add(Dwg_Rows)
            Controls.Add(Btn_Ok)
            Fill_Grid(Dwg_Rows, Rows)
            AddHandler Btn_Ok.Click, Sub() Pick()
            AddHandler Dwg_Rows.CellDoubleClick, Sub() Pick()
            AddHandler KeyDown, Sub(sender, e)
                                    If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Pick()
                                    If e.KeyCode = Keys.Escape Then DialogResult = DialogResult.Cancel
                                End Sub
        End Sub

        ''' <summary>Takes the selected row's id and closes.</summary>
        Public Sub Pick()
            If Dwg_Rows.CurrentRow Is Nothing OrElse Not Dwg_Rows.Columns.Contains("id") Then Return
            _Selected_Id = CDbl(Dwg_Rows.CurrentRow.Cells("id").Value)
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Module
