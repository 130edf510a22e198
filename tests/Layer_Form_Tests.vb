Imports Falcon_Plg

''' <summary>
''' Opening forms through Mod_Forms.Call_Form from the host, and the record jobs of the Layer form.
''' </summary>
<TestFixture>
Public Class Layer_Form_Tests
    Inherits Host_Tests

    ''' <summary>
    ''' The Layer form opened for the current test by Open below. Function_Keys_And_Esc disposes it
    ''' with Esc and then works on a second instance from Open_Form.
    ''' </summary>
    Private Form As Form

    <SetUp>
    Public Sub Open()
        ' NUnit runs the base class's Open_Host before this derived SetUp, so the database is
        ' already reset and Main exists when the button is clicked. Open_Form returns Nothing when
        ' no new owned form appears, and every test would then fail on its first use of Form.
        Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer")
    End Sub

    Private Function Id() As String
        ' The record code is read as the box's text, so the tests compare strings such as "4" or
        ' "0" rather than numbers.
        Return Ctl(Of TextBox)(Form, "Txt_Id").Text
    End Function

    <Test>
    Public Sub Call_Form_Opens_The_Form_Named_By_The_Sender_And_Tells_The_Owner()
        ' Each host button yields its own form type, and Lst_Forms tracks the open forms. It holds
        ' four after the four opens and three once the Layer form closes, so closing a form is
        ' reported back to the host's list.
        Assert.That(Form, [Is].InstanceOf(Of Frm_Cadastro_Cnf_Layer))
        Assert.That(Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Rules"), [Is].InstanceOf(Of Frm_Cadastro_Cnf_Layer_Rules))
        Assert.That(Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Criterions"), [Is].InstanceOf(Of Frm_Cadastro_Cnf_Layer_Criterions))
        Assert.That(Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Dsh"), [Is].InstanceOf(Of Frm_Cadastro_Cnf_Layer_Dsh))
        Assert.That(Main.Lst_Forms.Items.Count, [Is].EqualTo(4))
        Form.Close()
        Assert.That(Main.Lst_Forms.Items.Count, [Is].EqualTo(3))

        ' No known form matches this button name. Call_Form must then open nothing and throw
        ' nothing, which is checked by comparing the OwnedForms count before and after the call.
        Dim Unknown As New Button With {.Name = "Btn_Cadastro_Nada"}
        Dim Before = Main.OwnedForms.Length
        Mod_Forms.Call_Form(Main, Unknown, New Falcon_Dic.Clas_Forms.Call_Forms)
        Assert.That(Main.OwnedForms.Length, [Is].EqualTo(Before))
    End Sub

    <Test>
    Public Sub A_Form_Made_Without_Parameters_Has_Its_Field_List_And_Closes_Under_An_Owner()
        ' These forms are built with their parameterless constructors, not through Call_Form. This
        ' checks that the private field list is set inside New itself, and that Close does not
        ' throw once Main owns the form.
        For Each Make In New Func(Of Form)() {Function() New Frm_Cadastro_Cnf_Layer(), Function() New Frm_Cadastro_Cnf_Layer_Rules(), Function() New Frm_Cadastro_Cnf_Layer_Criterions(), Function() New Frm_Cadastro_Cnf_Layer_Dsh()}
            Dim Made = Make()
            ' Reflection is needed because the field is non-public. GetField gives Nothing for a
            ' missing name, so a renamed field fails on GetValue here rather than in the
            ' assertion.
            Dim Fields = Made.GetType().GetField("ICtrl_Fields_Control_Search", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Made)
            Assert.That(Fields, [Is].Not.Null, Made.Name & ": the field list is ready when New returns")
            Made.Show(Main)
            Assert.DoesNotThrow(Sub() Made.Close(), Made.Name)
        Next
    End Sub

    <Test>
    Public Sub New_Then_Save_Inserts_Then_Updates()
        ' Novo puts the form into editing. The same button then reads Cancelar, and Fechar is
        ' disabled until the edit ends.
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").Text, [Is].EqualTo("&Cancelar"))
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Fechar").Enabled, [Is].False)
        Ctl(Of TextBox)(Form, "Txt_Descricao").Text = "Ruas"
        Ctl(Of TextBox)(Form, "Txt_Table_Layer").Text = "postes"
        Ctl(Of ComboBox)(Form, "Cbx_Geometria").Text = "Linha"
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
        ' The seed has three layers (the failing-save test counts 3), so the first insert gets id
        ' 4. It stores ativo 1 and the user admin, who was signed in by Reset_Database.
        Assert.That(Id(), [Is].EqualTo("4"))
        Assert.That(Scalar("SELECT CONCAT(descricao, '|', table_layer, '|', geometria, '|', ativo, '|', ds_usuario) FROM cnf_layer WHERE id = 4"),
                    [Is].EqualTo("Ruas|postes|Linha|1|admin"))
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").Text, [Is].EqualTo("&Novo"))

        ' A second save while Txt_Id still holds 4 must update the row, not insert one. The count
        ' stays at 4 and only the description changes.
        Ctl(Of TextBox)(Form, "Txt_Descricao").Text = "Ruas Novas"
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
        Assert.That(Id(), [Is].EqualTo("4"))
        Assert.That(Scalar("SELECT COUNT(*) FROM cnf_layer"), [Is].EqualTo(4))
        Assert.That(Scalar("SELECT descricao FROM cnf_layer WHERE id = 4"), [Is].EqualTo("Ruas Novas"))
    End Sub

    <Test>
    Public Sub A_Save_That_Fails_Shows_The_Error_And_Stores_Nothing()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Ctl(Of TextBox)(Form, "Txt_Descricao").Text = "Ruas"
        ' Non-numeric text in Txt_Ordem makes the save fail. The table keeps its 3 seeded rows,
        ' and the button still reads Cancelar, so the form stays in editing.
        Ctl(Of TextBox)(Form, "Txt_Ordem").Text = "primeira"
        ' Dialogs must exist before the click. Its WinForms timer ticks inside the message loop
        ' that the modal box runs, so it finds and answers the box while PerformClick is still
        ' blocked.
        Using Answers As New Dialogs()
            Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
            Assert.That(Answers.Messages.Single(), Does.StartWith("Erro ao salvar"))
        End Using
        Assert.That(Scalar("SELECT COUNT(*) FROM cnf_layer"), [Is].EqualTo(3))
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").Text, [Is].EqualTo("&Cancelar"), "still editing")
    End Sub

    <Test>
    Public Sub A_Typed_Code_Is_Found_On_Leave_And_An_Unknown_One_Resets_To_Zero()
        ' Type_And_Leave ends with LostFocus, and leaving Txt_Id loads record 2 into the form and
        ' puts the user on the status bar. An unknown code such as 99 resets the box to "0" and
        ' clears the description.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "2")
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Descricao").Text, [Is].EqualTo("Tipos De Poste"))
        Assert.That(Ctl(Of StatusStrip)(Form, "Sts_Barra_Situacao").Items("Sts_Barra_Situacao_Tssl_Usuario_Data").Text, Does.Contain("admin"))

        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "99")
        Assert.That(Id(), [Is].EqualTo("0"))
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Descricao").Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub Navigation_By_Buttons_And_Ctrl_Arrows()
        ' The seeded ids run 1 to 3. Ctrl+Right and Ctrl+Left step next and previous, and
        ' Ctrl+Down and Ctrl+Up jump to the last and first. Press delivers the keys to the form,
        ' so these paths depend on the form handling them there.
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Primeiro").PerformClick()
        Assert.That(Id(), [Is].EqualTo("1"))
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Proximo").PerformClick()
        Assert.That(Id(), [Is].EqualTo("2"))
        Press(Form, Keys.Control Or Keys.Right)
        Press(Form, Keys.Control Or Keys.Right)
        Assert.That(Id(), [Is].EqualTo("3"), "Next past the last stays on the last")
        Press(Form, Keys.Control Or Keys.Left)
        Assert.That(Id(), [Is].EqualTo("2"))
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Anterior").PerformClick()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Anterior").PerformClick()
        Assert.That(Id(), [Is].EqualTo("1"), "Previous before the first stays on the first")
        Press(Form, Keys.Control Or Keys.Down)
        Assert.That(Id(), [Is].EqualTo("3"))
        Press(Form, Keys.Control Or Keys.Up)
        Assert.That(Id(), [Is].EqualTo("1"))
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Ultimo").PerformClick()
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Descricao").Text, [Is].EqualTo("Materiais"))
    End Sub

    <Test>
    Public Sub Localizar_Lists_The_Records_And_Loads_The_One_Picked()
        ' The handler selects the row with id 3 in the search window and confirms it. Windows then
        ' holds exactly one non-message window, Frm_Pesquisa, and the form loads record 3.
        Using Answers As New Dialogs(Handler:=Sub(Window) Pick_Row(Window, 3))
            Tool(Form, "Tsp_Barra_Opcoes_Tsb_Localizar").PerformClick()
            Assert.That(Answers.Windows, [Is].EqualTo({"Frm_Pesquisa"}))
        End Using
        Assert.That(Id(), [Is].EqualTo("3"))
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Descricao").Text, [Is].EqualTo("Materiais"))
    End Sub

    <Test>
    Public Sub Excluir_Deactivates_And_Save_Offers_Reactivation()
        ' Deletion only sets ativo to 0. Answering No leaves the row alone. Answering Yes
        ' deactivates it, resets the form to id 0 and disables Excluir. Reloading record 2 shows
        ' Chk_Ativo unchecked, and saving asks about reactivation; Yes sets ativo back to 1.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "2")
        Using Answers As New Dialogs(DialogResult.No)
            Tool(Form, "Tsp_Barra_Opcoes_Tsb_Excluir").PerformClick()
        End Using
        Assert.That(Scalar("SELECT ativo FROM cnf_layer WHERE id = 2"), [Is].EqualTo(1), "answering No keeps it")
        Using Answers As New Dialogs(DialogResult.Yes)
            Tool(Form, "Tsp_Barra_Opcoes_Tsb_Excluir").PerformClick()
        End Using
        Assert.That(Scalar("SELECT ativo FROM cnf_layer WHERE id = 2"), [Is].EqualTo(0))
        Assert.That(Id(), [Is].EqualTo("0"))
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Excluir").Enabled, [Is].False)

        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "2")
        Assert.That(Ctl(Of CheckBox)(Form, "Chk_Ativo").Checked, [Is].False)
        Using Answers As New Dialogs(DialogResult.Yes)
            Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
            Assert.That(Answers.Messages.Single(), Does.StartWith("Este registro está desativado."))
        End Using
        Assert.That(Scalar("SELECT ativo FROM cnf_layer WHERE id = 2"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub Imprimir_Shows_A_Preview_Of_The_Layers()
        ' Pages is captured by the handler, which runs on a timer tick while the preview is open.
        ' Because the handler sets no DialogResult, Dialogs then closes the preview with Cancel.
        ' The seeded layers are expected on a single page.
        Dim Pages As Integer = 0
        Using Answers As New Dialogs(Handler:=Sub(Window) Pages = Window.Controls.Find("Flp_Paginas", True)(0).Controls.Count)
            Press(Form, Keys.F7)
            Assert.That(Answers.Windows, [Is].EqualTo({"Frm_Visualizar_Impressao"}))
        End Using
        Assert.That(Pages, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub Double_Click_On_The_Status_Bar_Shows_The_Audit()
        ' Record 1 must be loaded first, because the audit message shown on double-click names the
        ' record's user.
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "1")
        Using Answers As New Dialogs()
            Raise(Ctl(Of StatusStrip)(Form, "Sts_Barra_Situacao"), "DoubleClick")
            Assert.That(Answers.Messages.Single(), Does.Contain("Usuário: admin"))
        End Using
    End Sub

    <Test>
    Public Sub Padrao_Marks_The_Record_As_The_Default()
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Id"), "2")
        ' F10 marks the loaded record as the default. GROUP_CONCAT over every row with padrao = 1
        ' returning just "2" also proves that no other row is marked.
        Press(Form, Keys.F10)
        Assert.That(Scalar("SELECT GROUP_CONCAT(id) FROM cnf_layer WHERE padrao = 1"), [Is].EqualTo("2"))
    End Sub

    <Test>
    Public Sub The_Description_Is_Title_Cased_On_Leave()
        ' Leaving the description capitalises the first letter of each word and lowers the rest:
        ' "rua das FLORES" becomes "Rua Das Flores".
        Type_And_Leave(Ctl(Of TextBox)(Form, "Txt_Descricao"), "rua das FLORES")
        Assert.That(Ctl(Of TextBox)(Form, "Txt_Descricao").Text, [Is].EqualTo("Rua Das Flores"))
    End Sub

    <Test>
    Public Sub Function_Keys_And_Esc()
        ' F2 acts as Novo. The first Esc cancels the edit and leaves the form open; the second,
        ' with nothing in edit, closes and disposes it. Lst_Forms then reads 0 because this was
        ' the only form opened. Ctrl+F also closes a freshly opened form.
        Press(Form, Keys.F2)
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").Text, [Is].EqualTo("&Cancelar"))
        Press(Form, Keys.Escape)
        Assert.That(Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").Text, [Is].EqualTo("&Novo"), "Esc while editing cancels")
        Assert.That(Form.IsDisposed, [Is].False)
        Press(Form, Keys.Escape)
        Assert.That(Form.IsDisposed, [Is].True)
        Assert.That(Main.Lst_Forms.Items.Count, [Is].EqualTo(0))
        Dim Other = Open_Form(Main, "Btn_Cadastro_Cnf_Layer")
        Press(Other, Keys.Control Or Keys.F)
        Assert.That(Other.IsDisposed, [Is].True)
    End Sub

End Class
