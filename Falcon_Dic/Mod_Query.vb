''' <summary>
''' Reading and writing a form's record: search and navigation, save, reactivation, exclusion,
''' the sub-table lookups, the detail rows and the audit.
''' </summary>
Public Module Mod_Query

    ''' <summary>
    ''' The SQL that finds one row of Table under Where: the id @p0 itself, or the first, previous,
    ''' next or last row by id.
    ''' </summary>
    Private Function Navigate_Sql(Fields As String, Table As String, Where As String, Navigate As String) As String
        Dim Condition As String
        Dim Order As String = "`id`"
        Select Case Navigate
            Case CO_Navigate_First : Condition = "1 = 1"
            Case CO_Navigate_Last : Condition = "1 = 1" : Order = "`id` DESC"
            Case CO_Navigate_Next : Condition = "`id` > @p0"
            Case CO_Navigate_Previous : Condition = "`id` < @p0" : Order = "`id` DESC"
            Case Else : Condition = "`id` = @p0"
        End Select
        Return "SELECT " & Fields & " FROM " & Table & " WHERE " & Condition & If(Where.Trim.Length > 0, " AND (" & Where & ")", "") & " ORDER BY " & Order & " LIMIT 1"
    End Function

    ''' <summary>
    ''' Finds one row; Next past the last row stays on the last, Previous before the first on the first.
    ''' </summary>
    Private Function Find_Row(Fields As String, Table As String, Id As Double, Where As String, Navigate As String) As DataRow
        Dim Rows = Get_DataTable(Navigate_Sql(Fields, Table, Where, Navigate), Id)
        If Rows.Rows.Count = 0 AndAlso Navigate = CO_Navigate_Next Then Rows = Get_DataTable(Navigate_Sql(Fields, Table, Where, CO_Navigate_Last), Id)
        If Rows.Rows.Count = 0 AndAlso Navigate = CO_Navigate_Previous Then Rows = Get_DataTable(Navigate_Sql(Fields, Table, Where, CO_Navigate_First), Id)
        Return If(Rows.Rows.Count = 0, Nothing, Rows.Rows(0))
    End Function

    ''' <summary>
    ''' Loads into the form's bound controls the record of Id, or the first, previous, next or last
    ''' one, under the owner's Criterion. Returns 1 when found, 0 when not (the fields are emptied),
    ''' -1 when the search failed (the error is shown unless Silent). Ctrls still Nothing, as while a
    ''' form builds its list, are read from the form.
    ''' </summary>
    Public Function Search(Form As Form, Ctrls() As Control, Table_Name As String, Id As Double, Optional Criterion As String = "",
                           Optional Navigate As String = "", Optional Order_By As String = "", Optional Silent As Boolean = False) As Integer
        Try
            If Ctrls Is Nothing Then Ctrls = Get_Fields_Control(Form, Table_Name.Replace("`", ""))
            Dim Row = Find_Row("*", Quote_Name(Table_Name), Id, If(Criterion, ""), Navigate)
            For Each Ctrl In Ctrls
                Dim Column = Column_Of(Ctrl)
                Show_Value(Ctrl, If(Row Is Nothing OrElse Not Row.Table.Columns.Contains(Column), Nothing, Row(Column)))
            Next
            Show_Descriptions(Form, Ctrls)
            Show_Status(Form, If(Row IsNot Nothing AndAlso Row.Table.Columns.Contains("dt_cadastro"), Row, Nothing))
            Return If(Row Is Nothing, 0, 1)
        Catch ex As Exception
            If Not Silent Then MessageBox.Show("Erro: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    ''' <summary>Shows a column's value in its control; Nothing empties it (the code shows "0").</summary>
    Private Sub Show_Value(Ctrl As Control, Value As Object)
        Dim Empty As Boolean = Value Is Nothing OrElse IsDBNull(Value)
        If TypeOf Ctrl Is CheckBox Then
            DirectCast(Ctrl, CheckBox).Checked = Not Empty AndAlso CBool(Value)
        ElseIf TypeOf Ctrl Is DateTimePicker Then
            If Not Empty Then DirectCast(Ctrl, DateTimePicker).Value = CDate(Value)
        ElseIf TypeOf Ctrl Is ComboBox AndAlso DirectCast(Ctrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
            DirectCast(Ctrl, ComboBox).SelectedIndex = If(Empty, -1, DirectCast(Ctrl, ComboBox).FindStringExact(Value.ToString()))
        ElseIf Empty Then
            Ctrl.Text = If(Ctrl.Name = "Txt_Id" OrElse Ctrl.Name.StartsWith(CO_TextBox_Id), "0", "")
        ElseIf TypeOf Value Is Date Then
            Ctrl.Text = CDate(Value).ToString("dd/MM/yyyy")
        Else
            Ctrl.Text = Value.ToString()
            If TypeOf Value Is Decimal OrElse TypeOf Value Is Double Then Format_Number_Tag(Ctrl)
        End If
    End Sub

    ''' <summary>Fills the description box of each sub-table id among Ctrls with that row's description.</summary>
    Private Sub Show_Descriptions(Form As Form, Ctrls() As Control)
        For Each Ctrl In Ctrls.Where(Function(Box) Box.Name.StartsWith(CO_TextBox_Id))
            Dim Boxes = Get_Control_Fields_Sub_Tables(Form, Ctrl.Name)
            If Boxes.Length = 2 Then Boxes(1).Text = Description_Of(Quote_Name(Normalize_Table_Name(Ctrl.Name)), CDbl(IIf(IsNumeric(Ctrl.Text), Ctrl.Text, 0)))
        Next
    End Sub

    Private Function Description_Of(Table As String, Id As Double) As String
        If Id <= 0 OrElse Not Has_Column(Table, "descricao") Then Return ""
        Dim Value = Get_Scalar("SELECT `descricao` FROM " & Table & " WHERE `id` = @p0", Id)
        Return If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString())
    End Function

    ''' <summary>The value of a control as its column stores it.</summary>
    Private Function Stored_Value(Ctrl As Control, Column As DataRow) As Object
        Dim Data_Type As String = CStr(Column("DATA_TYPE"))
        Dim Numeric As Boolean = {"int", "bigint", "smallint", "tinyint", "mediumint", "decimal", "double", "float"}.Contains(Data_Type)
        Dim Text As String
        If TypeOf Ctrl Is CheckBox Then Return If(DirectCast(Ctrl, CheckBox).Checked, 1, 0)
        If TypeOf Ctrl Is DateTimePicker Then Return DirectCast(Ctrl, DateTimePicker).Value
        If TypeOf Ctrl Is ComboBox AndAlso DirectCast(Ctrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
            Text = If(DirectCast(Ctrl, ComboBox).SelectedItem, "").ToString()
        Else
            Text = Ctrl.Text.Trim()
        End If
        If Text.Length = 0 Then Return If(CStr(Column("IS_NULLABLE")) = "YES", DBNull.Value, If(Numeric, CObj(0), ""))
        If Numeric Then Return Decimal.Parse(Text, Globalization.NumberStyles.Any)
        If {"date", "datetime"}.Contains(Data_Type) Then Return CDate(Text)
        Return Text
    End Function

    ''' <summary>
    ''' Saves the form's bound fields (or Ctrls) to Table_Name: a new, active record when Id is 0
    ''' (its id is then shown in Txt_Id), else an update of that record. Returns 1 when saved, 2
    ''' when Id is a deactivated record (nothing saved), -1 on failure (the error is shown unless
    ''' Silent). Records who saved it and when. The Reserved arguments are not read.
    ''' </summary>
    Public Function Save(Form As Form, Table_Name As String, Id As Double, Optional Silent As Boolean = False, Optional Ctrls() As Control = Nothing,
                         Optional Reserved_1 As Object = Nothing, Optional Reserved_2 As Object = Nothing, Optional Reserved_3 As Object = Nothing,
                         Optional Reserved_4 As String = "", Optional Data_Base As String = "", Optional Reserved_5 As Boolean = False) As Integer
        Try
            Dim Table As String = Quote_Name(Table_Name)
            Dim Columns = Get_Columns(Table_Name, Data_Base)
            If Id > 0 Then
                Dim Current = Get_DataTable("SELECT * FROM " & Table & " WHERE `id` = @p0", Id)
                If Current.Rows.Count = 0 Then
                    Id = 0
                ElseIf Current.Columns.Contains("ativo") AndAlso Not CBool(Current.Rows(0)("ativo")) Then
                    Return 2
                End If
            End If
            Dim Names As New List(Of String)
            Dim Values As New List(Of Object)
            For Each Ctrl In If(Ctrls, Get_Fields_Control(Form, Table_Name))
                Dim Column = Column_Of(Ctrl)
                If Audit_Columns.Contains(Column) Then Continue For
                Names.Add(Column)
                Values.Add(Stored_Value(Ctrl, Column_Row(Columns, Column)))
            Next
            If Id = 0 AndAlso Column_Row(Columns, "ativo") IsNot Nothing Then
                Names.Add("ativo")
                Values.Add(1)
            End If
            Dim Fields As Integer = Names.Count
            Values.Add(Clas_Main.User_Login)
            If Id > 0 Then
                Values.Add(Id)
                Execute("UPDATE " & Table & " SET " & String.Join("", Names.Select(Function(Name, Index) Quote_Name(Name) & " = @p" & Index & ", ")) &
                        "`dt_movimentacao` = NOW(), `ds_usuario` = @p" & Fields & " WHERE `id` = @p" & (Fields + 1), Values.ToArray())
            Else
                Id = Insert("INSERT INTO " & Table & " (" & String.Join("", Names.Select(Function(Name) Quote_Name(Name) & ", ")) &
                            "`dt_cadastro`, `dt_movimentacao`, `ds_usuario`) VALUES (" & String.Join("", Names.Select(Function(Name, Index) "@p" & Index & ", ")) &
                            "NOW(), NOW(), @p" & Fields & ")", Values.ToArray())
                For Each Box In Form.Controls.Find("Txt_Id", True)
                    Box.Text = Id.ToString()
                Next
            End If
            Show_Status(Form, Get_DataTable("SELECT * FROM " & Table & " WHERE `id` = @p0", Id).Rows(0))
            Return 1
        Catch ex As Exception
            If Not Silent Then MessageBox.Show("Erro ao salvar: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    ''' <summary>Reactivates the record of Id in each table; True when every one was found.</summary>
    Public Function Save_Reactivate(Tables() As String, Id As Double, Optional Data_Base As String = "", Optional Criterion As String = "") As Boolean
        Dim Done As Boolean = True
        For Each Table In Tables
            Done = Done And Execute("UPDATE " & Quote_Name(Table) & " SET `ativo` = 1, `dt_movimentacao` = NOW(), `ds_usuario` = @p1 WHERE `id` = @p0" &
                                    If(Criterion.Trim.Length > 0, " AND (" & Criterion & ")", ""), Id, Clas_Main.User_Login) > 0
        Next
        Return Done
    End Function

    ''' <summary>
    ''' Asks (when Confirm), then deactivates the record of Id; a table without `ativo` has the row
    ''' deleted, only where the integrity Criterion holds when one is given. True when done.
    ''' </summary>
    Public Function Exclude(Form As Form, Table_Name As String, Id As Double, Optional Data_Base As String = "", Optional Criterion As String = "",
                            Optional Confirm As Boolean = True) As Boolean
        If Id <= 0 Then Return False
        If Confirm AndAlso MessageBox.Show("Deseja excluir este registro?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                           MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        Dim Table As String = Quote_Name(Table_Name)
        Dim Where As String = " WHERE `id` = @p0" & If(If(Criterion, "").Trim.Length > 0, " AND (" & Criterion & ")", "")
        Try
            If Has_Column(Table, "ativo") Then
                Return Execute("UPDATE " & Table & " SET `ativo` = 0, `dt_movimentacao` = NOW(), `ds_usuario` = @p1" & Where, Id, Clas_Main.User_Login) > 0
            End If
            Return Execute("DELETE FROM " & Table & Where, Id) > 0
        Catch ex As Exception
            MessageBox.Show("Erro ao excluir: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows in a sub-table's id and description boxes the active row of Id, or the first,
    ''' previous, next or last one (Broad: whether active or not), under Criterion. An unknown id
    ''' empties them. Returns 1 when found, 0 when not.
    ''' </summary>
    Public Function Search_Sub_Table_Default(Id As Double, Table_Name As String, Ctrls() As Control, Optional Criterion As String = "",
                                             Optional Navigate As String = "", Optional Order_By As String = "", Optional Data_Base As String = "",
                                             Optional Form As Form = Nothing) As Integer
        Dim Table As String = Quote_Name(Table_Name)
        Dim Where As String = If(Navigate <> CO_Navigate_Broad AndAlso Has_Column(Table, "ativo"), "`ativo` = 1", "")
        If If(Criterion, "").Trim.Length > 0 Then Where = If(Where.Length > 0, Where & " AND ", "") & "(" & Criterion & ")"
        Dim Row = Find_Row(If(Has_Column(Table, "descricao"), "`id`, `descricao`", "`id`, '' AS `descricao`"), Table, Id, Where, Navigate)
        If Ctrls.Length > 0 Then Ctrls(0).Text = If(Row Is Nothing, "0", Row("id").ToString())
        If Ctrls.Length > 1 Then Ctrls(1).Text = If(Row Is Nothing, "", Row("descricao").ToString())
        Return If(Row Is Nothing, 0, 1)
    End Function

    ''' <summary>The table named by the layer's `table_layer`, quoted; "" when the layer has none.</summary>
    Public Function Get_Table_Layer_Cnf_Layer(Id As Object) As String
        Dim Value = Get_Scalar("SELECT `table_layer` FROM " & CO_Table_Cnf_Layer & " WHERE `id` = @p0", CDbl(IIf(IsNumeric(Id), Id, 0)))
        Return If(Value Is Nothing OrElse IsDBNull(Value) OrElse Value.ToString().Trim.Length = 0, "", Quote_Name(Value.ToString()))
    End Function

    ''' <summary>
    ''' Adds a detail row to Table_Name from the controls of Panel, for the header record Master_Id.
    ''' Every field must be filled; returns 1 when saved, 0 when a field is missing (the form is
    ''' told), -1 on failure.
    ''' </summary>
    Public Function Save_Det(Panel As Control, Table_Name As String, Master_Id As Object, Optional Data_Base As String = "", Optional Silent As Boolean = False) As Integer
        Dim Columns = Get_Columns(Table_Name, Data_Base)
        Dim Fields = All_Controls(Panel).Where(Function(Ctrl) Column_Row(Columns, Column_Of(Ctrl)) IsNot Nothing).ToList()
        If CDbl(IIf(IsNumeric(Master_Id), Master_Id, 0)) <= 0 OrElse Fields.Any(Function(Ctrl) Ctrl.Text.Trim.Length = 0) Then
            If Not Silent Then MessageBox.Show("Escolha a coluna, o operador e o valor antes de incluir.", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 0
        End If
        Try
            Dim Values = Fields.Select(Function(Ctrl) Stored_Value(Ctrl, Column_Row(Columns, Column_Of(Ctrl)))).ToList()
            Values.Add(Clas_Main.User_Login)
            Insert("INSERT INTO " & Quote_Name(Table_Name) & " (" & String.Join(", ", Fields.Select(Function(Ctrl) Quote_Name(Column_Of(Ctrl)))) &
                   ", `dt_cadastro`, `dt_movimentacao`, `ds_usuario`) VALUES (" & String.Join(", ", Fields.Select(Function(Ctrl, Index) "@p" & Index)) &
                   ", NOW(), NOW(), @p" & Fields.Count & ")", Values.ToArray())
            Return 1
        Catch ex As Exception
            If Not Silent Then MessageBox.Show("Erro ao incluir: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        End Try
    End Function

    ''' <summary>Shows when the record was registered, last changed and by whom.</summary>
    Public Sub Visualize_Audit(Form As Form, Table_Name As String, Id As Double)
        Dim Rows = Get_DataTable("SELECT `dt_cadastro`, `dt_movimentacao`, `ds_usuario` FROM " & Quote_Name(Table_Name) & " WHERE `id` = @p0", Id)
        If Rows.Rows.Count = 0 Then Return
        Dim Row = Rows.Rows(0)
        MessageBox.Show(Form, "Cadastrado em: " & Row("dt_cadastro").ToString() & vbNewLine & "Última movimentação: " & Row("dt_movimentacao").ToString() &
                        vbNewLine & "Usuário: " & Row("ds_usuario").ToString(), "Auditoria - " & Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>Marks the record of Id as the table's default (`padrao`), and no other.</summary>
    Public Function Set_Default_Registry(Table_Name As String, Id As Double) As Boolean
        Return Execute("UPDATE " & Quote_Name(Table_Name) & " SET `padrao` = (`id` = @p0)", Id) > 0
    End Function

End Module
