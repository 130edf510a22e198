''' <summary>
''' The layer picker inside the Rules form (the same framework serves Criterions and Dsh), and the
''' Criterions form's filter.
''' </summary>
<TestFixture>
Public Class Sub_Table_Tests
    Inherits Host_Tests

    Private Function Layer_Shown(Form As Form) As String
        ' The id and description are joined by a space, so a cleared picker reads "0 ", with the
        ' id reset to 0 and the description empty.
        Return Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer").Text & " " & Ctl(Of TextBox)(Form, "Txt_Ds_Cnf_Layer").Text
    End Function

    <Test>
    Public Sub The_Layer_Is_Picked_By_Typed_Id_And_An_Unknown_Id_Clears_It()
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Rules")
        ' Leaving the id box looks the layer up. The title-cased description shows the stored form
        ' of the name, and an unknown id such as 99 clears the picker.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Assert.That(Layer_Shown(Form), [Is].EqualTo("1 Postes"))
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "99")
        Assert.That(Layer_Shown(Form), [Is].EqualTo("0 "))
    End Sub

    <Test>
    Public Sub The_Layer_Is_Picked_By_The_Search_Button_And_By_F3()
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Rules")
        Using Answers As New Dialogs(Handler:=Sub(Window) Pick_Row(Window, 3))
            ' Both the search button and F3 open Frm_Pesquisa, and the handler confirms the given
            ' row there. F3 is raised on the id box itself, not through Press, because the key is
            ' handled by the box.
            Ctl(Of Button)(Form, "Btn_Localiza_Cnf_Layer").PerformClick()
        End Using
        Assert.That(Layer_Shown(Form), [Is].EqualTo("3 Materiais"))
        Using Answers As New Dialogs(Handler:=Sub(Window) Pick_Row(Window, 2))
            Raise(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "KeyDown", New KeyEventArgs(Keys.F3))
            Assert.That(Answers.Windows, [Is].EqualTo({"Frm_Pesquisa"}))
        End Using
        Assert.That(Layer_Shown(Form), [Is].EqualTo("2 Tipos De Poste"))
    End Sub

    <Test>
    Public Sub The_Navigation_Buttons_Move_Over_The_Active_Layers()
        ' Scalar runs the UPDATE through Get_Scalar as well. Layer 2 is deactivated before the
        ' form opens, so navigation runs 1, 3, 1, 3 and never shows it.
        Scalar("UPDATE cnf_layer SET ativo = 0 WHERE id = 2")
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Criterions")
        Ctl(Of Button)(Form, "Btn_Reg_Pri_Cnf_Layer").PerformClick()
        Assert.That(Layer_Shown(Form), [Is].EqualTo("1 Postes"))
        Ctl(Of Button)(Form, "Btn_Reg_Prox_Cnf_Layer").PerformClick()
        Assert.That(Layer_Shown(Form), [Is].EqualTo("3 Materiais"), "the deactivated layer 2 is skipped")
        Ctl(Of Button)(Form, "Btn_Reg_Ant_Cnf_Layer").PerformClick()
        Assert.That(Layer_Shown(Form), [Is].EqualTo("1 Postes"))
        Ctl(Of Button)(Form, "Btn_Reg_Ult_Cnf_Layer").PerformClick()
        Assert.That(Layer_Shown(Form), [Is].EqualTo("3 Materiais"))
    End Sub

    <Test>
    Public Sub The_Registration_Button_Opens_The_Layer_Form_On_The_Shown_Id()
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Rules")
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "2")
        ' The layer form opens owned by the Rules form, not by Main, on the id shown in the
        ' picker. Pump lets it open and load record 2 before it is looked up.
        Ctl(Of Button)(Form, "Btn_Cadastro_Cnf_Layer").PerformClick()
        Pump()
        Dim Layer_Form = Form.OwnedForms.OfType(Of Falcon_Plg.Frm_Cadastro_Cnf_Layer).Single()
        Assert.That(Ctl(Of TextBox)(Layer_Form, "Txt_Id").Text, [Is].EqualTo("2"))
        Assert.That(Ctl(Of TextBox)(Layer_Form, "Txt_Descricao").Text, [Is].EqualTo("Tipos De Poste"))
    End Sub

    Private Sub Pick_Column(Form As Form, Column As String)
        ' The column is matched by name, not by row index, and the last match wins. If nothing
        ' matches, CurrentCell is left unchanged but Click is still raised.
        Dim Grid = Ctl(Of DataGridView)(Form, "Dwg_Columns")
        For Each Row As DataGridViewRow In Grid.Rows
            If CStr(Row.Cells("column_name").Value) = Column Then Grid.CurrentCell = Row.Cells(0)
        Next
        Raise(Grid, "Click")
    End Sub

    <Test>
    Public Sub Criterions_Builds_A_Two_Entry_Filter_That_Is_Saved_And_Shown_Again()
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Criterions")
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Dim Grid = Ctl(Of DataGridView)(Form, "Dwg_Columns")
        ' Criterions lists every column of postes, not only the lookup columns, with its comment
        ' and type. For example, altura shows "Altura (m)" and "decimal".
        Dim Altura = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(Row) CStr(Row.Cells("column_name").Value) = "altura")
        Assert.That(Altura.Cells("column_comment").Value & " " & Altura.Cells("column_type").Value, [Is].EqualTo("Altura (m) decimal"))

        ' Each entry is built from a column, an operator and a value, then Add. Pressing Or before
        ' the second Add joins the entries with OR. Values are quoted even for the decimal column,
        ' and running the text against postes proves MySQL accepts it.
        Pick_Column(Form, "altura")
        Ctl(Of Button)(Form, "Btn_Operator_Bigger_Then").PerformClick()
        Ctl(Of TextBox)(Form, "Txt_Value_Text").Text = "10"
        Ctl(Of Button)(Form, "Btn_Add_Filter").PerformClick()
        Pick_Column(Form, "texto")
        Ctl(Of Button)(Form, "Btn_Operator_Equal").PerformClick()
        Ctl(Of TextBox)(Form, "Txt_Value_Text").Text = "P-002"
        Ctl(Of Button)(Form, "Btn_Operator_Or").PerformClick()
        Ctl(Of Button)(Form, "Btn_Add_Filter").PerformClick()
        Dim Filter As String = Ctl(Of TextBox)(Form, "Txt_Filter").Text
        Assert.That(Filter, [Is].EqualTo("altura > '10' OR texto = 'P-002'"))
        Assert.That(Scalar("SELECT COUNT(*) FROM postes WHERE " & Filter), [Is].EqualTo(2), "the database takes the filter")

        ' Undo drops only the last entry. The next Add rebuilds the full filter, because the
        ' column, operator, value and Or are still set.
        Ctl(Of Button)(Form, "Btn_Undo_Filter").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Filter").Text, [Is].EqualTo("altura > '10'"))
        Ctl(Of Button)(Form, "Btn_Add_Filter").PerformClick()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
        Assert.That(Scalar("SELECT filter FROM cnf_layer_criterions WHERE id = 1"), [Is].EqualTo(Filter))

        ' An afternoon time must show hour 15, not 03, so the picker's text uses the 24-hour
        ' clock.
        Ctl(Of DateTimePicker)(Form, "Dtp_Value").Value = New DateTime(2026, 12, 15, 15, 30, 0)
        Assert.That(Ctl(Of DateTimePicker)(Form, "Dtp_Value").Text, [Is].EqualTo("15/12/2026 15:30:00"), "an afternoon time shows as such")
        ' Clearing the filter only empties the box. Primeiro reloads saved record 1 with its
        ' filter and layer.
        Ctl(Of Button)(Form, "Btn_Clear_Filter").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Filter").Text, [Is].Empty)
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Primeiro").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Filter").Text, [Is].EqualTo(Filter))
        Assert.That(Layer_Shown(Form), [Is].EqualTo("1 Postes"))
    End Sub

    <Test>
    Public Sub Criterions_Adds_Nothing_Without_A_Column_Or_An_Operator()
        Dim Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Criterions")
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id_Cnf_Layer"), "1")
        Pick_Column(Form, "altura")
        ' Add does nothing without an operator. Equal is then pressed after the column selection
        ' is cleared, so the second Add lacks only the column.
        Ctl(Of Button)(Form, "Btn_Add_Filter").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Filter").Text, [Is].Empty, "no operator")
        Ctl(Of DataGridView)(Form, "Dwg_Columns").ClearSelection()
        Ctl(Of Button)(Form, "Btn_Operator_Equal").PerformClick()
        Ctl(Of Button)(Form, "Btn_Add_Filter").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Filter").Text, [Is].Empty, "no column")
    End Sub

End Class
