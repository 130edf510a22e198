''' <summary>
''' The Rules form: the header, the layer table's lookup columns, their values and the conditions.
''' </summary>
<TestFixture>
Public Class Rules_Form_Tests
    Inherits Host_Tests

    ''' <summary>
    ''' The Rules form opened for the current test, after the base SetUp has reset the database.
    ''' </summary>
    Private Form As Form

    <SetUp>
    Public Sub Open()
        Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Rules")
    End Sub

    ''' <summary>The form's grid of that field name (Carregar renames Dwg_Values after its table).</summary>
    Private Function Grid(Name As String) As DataGridView
        ' GetProperty gives Nothing for a name the form lacks, so a misspelled grid fails here on
        ' GetValue.
        Return Form.GetType().GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
    End Function

    Private Sub Click_Row(Name As String, Index As Integer)
        ' The first visible cell is chosen because a DataGridView throws when a hidden cell is
        ' made current. Click is raised afterwards, since the form reacts to the click and not to
        ' the current-cell change alone.
        Grid(Name).CurrentCell = Grid(Name).Rows(Index).Cells.Cast(Of DataGridViewCell).First(Function(Cell) Cell.Visible)
        Raise(Grid(Name), "Click")
    End Sub

    ''' <summary>A saved rule of layer 1 (postes), its columns listed.</summary>
    Private Sub Save_Header()
        ' The description is typed in lower case and stored title-cased. Leaving the layer box
        ' with 1 fills the columns of postes before the save.
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Descricao"), "postes de concreto")
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
    End Sub

    ''' <summary>Picks the column of that row, an operator and the value of that row, and adds the condition.</summary>
    Private Sub Add_Condition(Column As Integer, Operator_Button As String, Value As Integer)
        ' The steps must run in this order: the column click picks the column, Carregar fills
        ' Dwg_Values, the operator fills Txt_Operador, and the value click picks a row before
        ' Incluir stores it. Value is a row index, not an id: row 1 of id_tipo_poste stores
        ' id_column_name 2.
        Click_Row("Dwg_Columns", Column)
        Tool(Form, "Tsp_Barra_Operadores_Tsb_Carregar").PerformClick()
        Tool(Form, Operator_Button).PerformClick()
        Click_Row("Dwg_Values", Value)
        Tool(Form, "Tsp_Barra_Sub_Opcoes_Tsb_Incluir").PerformClick()
    End Sub

    <Test>
    Public Sub The_Header_Is_Saved_With_Its_Layer_And_Locks_The_Layer()
        ' Once saved, the header's layer is locked: its box turns read-only and its search button
        ' is disabled. Novo unlocks both.
        Save_Header()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Id").Text, [Is].EqualTo("1"))
        Assert.That(Scalar("SELECT CONCAT(descricao, '|', id_cnf_layer) FROM cnf_layer_rules WHERE id = 1"), [Is].EqualTo("Postes De Concreto|1"))
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer").ReadOnly, [Is].True)
        Assert.That(Ctl(Of Button)(Form, "Btn_Localiza_Cnf_Layer").Enabled, [Is].False)
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer").ReadOnly, [Is].False)
    End Sub

    <Test>
    Public Sub The_Columns_Are_The_Lookups_Of_The_Layer_Table_That_Exist()
        ' Only the lookup columns of the postes table appear, with their comments, in this order.
        ' The grid's new-row placeholder is left out of the comparison.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Dim Rows = Grid("Dwg_Columns").Rows.Cast(Of DataGridViewRow).Where(Function(Row) Not Row.IsNewRow).
                   Select(Function(Row) Row.Cells("column_name").Value & "=" & Row.Cells("column_comment").Value)
        Assert.That(Rows, [Is].EqualTo({"id_tipo_poste=Tipos de Poste", "id_material=Materiais"}))
    End Sub

    <Test>
    Public Sub Carregar_And_Double_Click_Load_The_Active_Values()
        ' Carregar and a double-click on a column both load that column's active values: two for
        ' id_tipo_poste and three for id_material.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Click_Row("Dwg_Columns", 0)
        Tool(Form, "Tsp_Barra_Operadores_Tsb_Carregar").PerformClick()
        Assert.That(Grid("Dwg_Values").Rows.Cast(Of DataGridViewRow).Select(Function(Row) Row.Cells("descricao").Value), [Is].EqualTo({"Circular", "Duplo T"}))
        Click_Row("Dwg_Columns", 1)
        Raise(Grid("Dwg_Columns"), "DoubleClick")
        Assert.That(Grid("Dwg_Values").Rows.Count, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub A_Condition_Is_Added_From_The_Column_Operator_And_Value()
        Save_Header()
        Add_Condition(0, "Tsp_Barra_Operadores_Tsb_Diferente", 1)
        ' Diferente fills "<>". The stored row copies the header's id and its title-cased
        ' description next to the column, operator and value id.
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Operador").Text, [Is].EqualTo("<>"))
        Assert.That(Scalar("SELECT CONCAT(id_cnf_layer_rules, '|', ds_cnf_layer_rules, '|', column_name, '|', operador, '|', id_column_name) FROM cnf_layer_rules_det"),
                    [Is].EqualTo("1|Postes De Concreto|id_tipo_poste|<>|2"))
        Dim Listed = Grid("Dwg_Cnf_Layer_Rules_Det").Rows(0)
        Assert.That(Listed.Cells("column_name").Value & " " & Listed.Cells("operador").Value & " " & Listed.Cells("id_column_name").Value, [Is].EqualTo("id_tipo_poste <> 2"))
    End Sub

    <Test>
    Public Sub A_Condition_Needs_The_Header_Saved_First()
        ' The layer is chosen but the header is never saved. Incluir must only show its message,
        ' and no condition row is stored.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Using Answers As New Dialogs()
            Add_Condition(0, "Tsp_Barra_Operadores_Tsb_Igual", 0)
            Assert.That(Answers.Messages, [Is].EqualTo({"Você precisa primeiro salvar a definição da regra antes de incluir as regras!"}))
        End Using
        Assert.That(Scalar("SELECT COUNT(*) FROM cnf_layer_rules_det"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Only_The_Last_Condition_Is_Removed()
        ' Three conditions are stored. Only the last one may be removed: the first gets the plural
        ' message (two later rows) and the second the singular one (one later row). Deleting row 2
        ' leaves value ids 1 and 3 in both the table and the grid.
        Save_Header()
        Add_Condition(0, "Tsp_Barra_Operadores_Tsb_Igual", 0)
        Add_Condition(1, "Tsp_Barra_Operadores_Tsb_Igual", 2)
        Add_Condition(1, "Tsp_Barra_Operadores_Tsb_Diferente", 0)
        Using Answers As New Dialogs()
            Click_Row("Dwg_Cnf_Layer_Rules_Det", 0)
            Tool(Form, "Tsp_Barra_Sub_Opcoes_Tsb_Excluir").PerformClick()
            Click_Row("Dwg_Cnf_Layer_Rules_Det", 1)
            Tool(Form, "Tsp_Barra_Sub_Opcoes_Tsb_Excluir").PerformClick()
            Assert.That(Answers.Messages, [Is].EqualTo({"Você não pode excluir este registro, por que existem outros registros posteriores a este!",
                                                         "Você não pode excluir este registro, por que existe outro registro posterior a este!"}))
        End Using
        Click_Row("Dwg_Cnf_Layer_Rules_Det", 2)
        Tool(Form, "Tsp_Barra_Sub_Opcoes_Tsb_Excluir").PerformClick()
        Assert.That(Scalar("SELECT GROUP_CONCAT(id_column_name ORDER BY id) FROM cnf_layer_rules_det"), [Is].EqualTo("1,3"))
        Assert.That(Grid("Dwg_Cnf_Layer_Rules_Det").Rows.Count, [Is].EqualTo(2))

        ' With no row selected, Excluir only asks for a selection.
        Grid("Dwg_Cnf_Layer_Rules_Det").ClearSelection()
        Using Answers As New Dialogs()
            Tool(Form, "Tsp_Barra_Sub_Opcoes_Tsb_Excluir").PerformClick()
            Assert.That(Answers.Messages, [Is].EqualTo({"Você precisa selecionar um registro na grade para conseguir excluir!"}))
        End Using
    End Sub

End Class
