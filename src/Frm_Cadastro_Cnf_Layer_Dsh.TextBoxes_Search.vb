Imports Falcon_Dic
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Sup

Partial Public Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

    'Variáveis globais


#Region "Eventos dos controles"
    '-------------------------------------------------
    'Nome: Txt_Id_LostFocus
    'Objetivo: Executar a rotinas ao sair o focus do controle
    '-------------------------------------------------
    Private Sub Txt_Id_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.LostFocus 'Localiza

        ' Ignored while Localizar is filling the form.
        If ibln_control_search = True Then

            With sender

                If Not .ReadOnly And .Enabled = True Then

                    ' Non-numeric text counts as 0, so it never triggers a search. Only blank text
                    ' is reset to "0" below.
                    If CDbl(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

                        ' Searches only when the id differs from the value captured on GotFocus,
                        ' so tabbing through an unchanged id does not reload the record.
                        If idbl_ctrl_ids <> CDbl(.text) Then
                            Localizar(CDbl(.Text))
                        End If

                        'Se for zero, seta o valor como "0".
                    ElseIf .Text.ToString.Trim.Length = 0 Then
                        .Text = "0"

                    End If 'If CDbl(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

                End If 'If Not .ReadOnly And .Enabled = True Then

            End With 'sender

        End If 'ibln_control_search = True

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_Sub_Tabelas_LostFocus
    'Objetivo: Executar a rotinas ao sair o focus do controle
    '-------------------------------------------------
    Private Sub Txt_Id_Sub_Tabelas_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id_Cnf_Layer_Rules.LostFocus, Txt_Id_Cnf_Layer.LostFocus

        If ibln_control_search = True Then

            With sender

                If Not .ReadOnly And .Enabled = True Then

                    If CDbl(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

                        ' Unlike the main id box, a blank or zero value here is left as typed.
                        If idbl_ctrl_ids <> CDbl(.Text) Then
                            Search_Sub_Table_LostFocus(Me, sender, Get_Control_Fields_Sub_Tables(Me, .name, True, "", True, True, False, False, ""), "", "")

                        End If

                    End If 'If CDbl(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

                End If 'If Not .ReadOnly And .Enabled = True Then

            End With 'sender

        End If 'ibln_control_search = True

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_GotFocus
    'Objetivo: Executar a rotinas ao entrar o focus do controle
    '-------------------------------------------------
    Private Sub Txt_Id_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.GotFocus, Txt_Id_Cnf_Layer_Rules.GotFocus, Txt_Id_Cnf_Layer.GotFocus

        If ibln_control_search = True Then

            With sender

                If Not .ReadOnly And .Enabled = True Then
                    .SelectAll()

                    'Carrega o código ou o deixa em branco
                    idbl_ctrl_ids = CDbl(IIf(IsNumeric(.Text), .Text, 0))

                End If 'If Not .ReadOnly And .Enabled = True Then

            End With 'sender

        End If 'ibln_control_search = True

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_KeyPress
    'Objetivo: Executar a rotinas para permitir inserir somente números no controle.
    '-------------------------------------------------
    Private Sub Txt_Id_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress, Txt_Lb_Font_Size.KeyPress, Txt_Id_Cnf_Layer_Rules.KeyPress, Txt_Id_Cnf_Layer.KeyPress

        ' Id and font-size boxes pass no extra allowed character, unlike the width and size boxes
        ' below, which also allow "-".
        Integer_Only(e.KeyChar, ControlChars.NullChar)

    End Sub

    '-------------------------------------------------
    'Nome: Other_Fields_Integer_KeyPress
    'Objetivo: Executar a rotinas para permitir inserir somente números no controle.
    '-------------------------------------------------
    Private Sub Other_Fields_Integer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ln_Width.KeyPress, Txt_Ln_SmartSize.KeyPress, Txt_Mk_Size.KeyPress, Txt_Mk_OutLineWidth.KeyPress

        Integer_Only(e.KeyChar, "-"c)

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_KeyDown
    'Objetivo: Pesquisar as informações
    '-------------------------------------------------
    Private Sub Txt_Id_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown

        With sender

            If Not .ReadOnly And .Enabled = True Then

                If e.KeyCode = Keys.F3 Then

                    ' Stops F3 from being processed further as a keystroke once the search is
                    ' started.
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                End If 'If e.KeyCode = Keys.F3 Then

            End If 'If Not .ReadOnly And .Enabled = True Then

        End With 'sender

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_Sub_Tabelas_KeyDown
    'Objetivo: Executar a rotinas ao manipular uma tecla no controle
    '-------------------------------------------------
    Private Sub Txt_Id_Sub_Tabelas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Cnf_Layer_Rules.KeyDown, Txt_Id_Cnf_Layer.KeyDown

        Dim Btn_Search As Button = Nothing

        With sender

            If Not .ReadOnly And .Enabled = True Then

                If e.KeyCode = Keys.F3 Then

                    e.SuppressKeyPress = True
                    ' The search button is found by naming convention: the id-box prefix in the
                    ' text box name is replaced by the button prefix. If several controls match,
                    ' the last Button wins. If none match, Nothing is passed on.
                    Dim Ctrls_Found() As Control = Controls.Find(.Name.ToString.Replace(CO_TextBox_Id, CO_Button_Search), True)

                    For i As Integer = 0 To Ctrls_Found.Length - 1

                        Dim btn As Button = Ctrls_Found(i)
                        If TypeOf btn Is Button Then Btn_Search = btn

                    Next

                    ' The call is late-bound by name. The method named by the constant must exist
                    ' on this form and accept (sender, e), and renaming it breaks F3 without a
                    ' compile error.
                    CallByName(Me, CO_Method_Button_Search_Sub_Tables, vbMethod, Btn_Search, e)

                End If 'If e.KeyCode = Keys.F3 Then

            End If 'If Not .ReadOnly And .Enabled = True Then

        End With 'sender

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_TextChanged
    'objetivo: Executar a rotinas ao manipular o texto no ao digitar no controle.
    '-------------------------------------------------
    Private Sub Txt_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.TextChanged

        With sender

            ' Repaints the box before the lock state of the lookups changes.
            .Update()

            ' While a main record with a positive id is shown, the layer and rule lookups are
            ' locked. Setting the id back to 0 unlocks them.
            Turn_On_Off_Sub_Tables(CDbl(IIf(IsNumeric(.Text), .Text, 0)) > 0)

        End With 'sender

    End Sub

    '-------------------------------------------------
    'Nome: Txt_Id_Cnf_Layer_TextChanged
    'objetivo: Executar a rotinas ao manipular o texto no ao digitar no controle.
    '-------------------------------------------------
    Private Sub Txt_Id_Cnf_Layer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id_Cnf_Layer.TextChanged

        Dim Index As Integer = -1

        ' Any change of layer drops the rule chosen for the previous one.
        Txt_Id_Cnf_Layer_Rules.Text = 0
        Txt_Ds_Cnf_Layer_Rules.Clear()

        With sender

            .Update()

            'Carrega a tabela
            If CLng(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

                'Carrega a tabela
                istr_table_layer = Mod_Query.Get_Table_Layer_Cnf_Layer(.Text)

                'Carrega a view
                istr_view_layer = "`vw_" & istr_table_layer.Replace("`", "") & "`"

                'Checar se a view existe
                If Not Mod_Structure_Table.Valid_Table_Exists(istr_view_layer, "") Then istr_view_layer = String.Empty

                'Carrega combo de campos
                Load_Tables_Fields_In_ComboBox(Cbx_Lb_Field, IIf(istr_view_layer.Trim.Length > 0, istr_view_layer, istr_table_layer))

                'Seta o campo texto como padrão para não dar erro as outras rotinas.
                If Cbx_Lb_Field.SelectedIndex < 0 Then

                    Index = Cbx_Lb_Field.FindStringExact("texto")

                    If Index < 0 Then Index = Cbx_Lb_Field.FindStringExact("instalacao")
                    If Index < 0 Then Index = Cbx_Lb_Field.FindStringExact("sigla")

                    Cbx_Lb_Field.SelectedIndex = Index

                End If 'If Cbx_Lb_Field.SelectedIndex < 0 Then

            Else
                ' Without a positive layer id the table name is cleared, and the field combo keeps
                ' its previous contents.
                istr_table_layer = String.Empty

            End If 'If CLng(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then

        End With 'sender

    End Sub

    '-------------------------------------------------
    'Nome: Other_Fields_Numeric_KeyPress
    'Objetivo: Bloquear qualquer letra no campo de número por quantidade de caracteres.
    '-------------------------------------------------
    Private Sub Other_Fields_Numeric_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_MinScale.KeyPress, Txt_MinZoom.KeyPress, Txt_MaxZoom.KeyPress

        ' The same length and decimal limits apply to all three fields handled here.
        Decimal_Only(sender, e, 19, 2)

    End Sub

    '-------------------------------------------------
    'Nome: Other_Fields_Numeric_LostFocus
    'Objetivo: Incluir ponto de milhar no campo de valor, sem transformálo para numerico
    '-------------------------------------------------
    Private Sub Other_Fields_Numeric_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_MaxScale.LostFocus, Txt_MinScale.LostFocus, Txt_MinZoom.LostFocus, Txt_MaxZoom.LostFocus

        ' Formatting is skipped while Localizar is loading values.
        If ibln_control_search = True Then Format_Number_Tag(sender)

    End Sub

    '-------------------------------------------------
    'Nome: Other_Fields_Numeric_GotFocus
    'Objetivo: Executar a rotinas para não deixar o campo com ponto de milhar ao entrar no controle.
    '-------------------------------------------------
    Private Sub Other_Fields_Numeric_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_MaxScale.GotFocus, Txt_MinScale.GotFocus, Txt_MinZoom.GotFocus, Txt_MaxZoom.GotFocus

        If ibln_control_search = True Then

            With sender

                ' Replaces the formatted text shown after LostFocus with the plain number for
                ' editing. Text that is not numeric becomes 0.
                .Text = CDbl(IIf(IsNumeric(.Text), .Text, 0))
                .SelectAll()

            End With 'sender

        End If 'If ibln_control_search = True Then

    End Sub
#End Region

#Region "Localizações"
    '-------------------------------------------------
    'Nome: Turn_On_Off_Sub_Tables
    '-------------------------------------------------
    Private Sub Turn_On_Off_Sub_Tables(ByVal Turn As Boolean)

        ' True locks the layer and rule lookups: the text boxes become read-only and the search
        ' and navigation buttons are disabled. False reverses this.
        Txt_Id_Cnf_Layer.ReadOnly = Turn
        Btn_Localiza_Cnf_Layer.Enabled = Not Turn
        Btn_Reg_Pri_Cnf_Layer.Enabled = Not Turn
        Btn_Reg_Ant_Cnf_Layer.Enabled = Not Turn
        Btn_Reg_Prox_Cnf_Layer.Enabled = Not Turn
        Btn_Reg_Ult_Cnf_Layer.Enabled = Not Turn

        Txt_Id_Cnf_Layer_Rules.ReadOnly = Turn
        Btn_Localiza_Cnf_Layer_Rules.Enabled = Not Turn
        Btn_Reg_Pri_Cnf_Layer_Rules.Enabled = Not Turn
        Btn_Reg_Ant_Cnf_Layer_Rules.Enabled = Not Turn
        Btn_Reg_Prox_Cnf_Layer_Rules.Enabled = Not Turn
        Btn_Reg_Ult_Cnf_Layer_Rules.Enabled = Not Turn

    End Sub

    '-------------------------------------------------
    'Nome: Localizar
    'Objetivo: Pesquisar as informações
    '-------------------------------------------------
    Public Sub Localizar(ByVal Id As Double, Optional ByVal Navigate_Type As String = "")

        Dim int_Result As Integer = -1

        ' Turns off the focus and text handlers while Search fills the form, so loaded values
        ' don't start another lookup or get reformatted. It is set back to True at the end.
        ibln_control_search = False
        ' The view is queried when a view name is set, otherwise the table.
        int_Result = Search(Me, ICtrl_Fields_Control_Search, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name, istr_View_Name), Id, istr_criterion_owner, Navigate_Type, "", False)

        If int_Result > -1 Then

            ' On 1 the loaded id becomes the reference for the next LostFocus comparison. On 0 the
            ' id box is reset and refocused if it is enabled. A negative result leaves the toolbar
            ' buttons unchanged.
            If int_Result = 1 Then
                idbl_ctrl_ids = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
                Cbx_Colors_Set_SelectIndex()

            ElseIf int_Result = 0 Then

                If Txt_Id.Enabled = True Then
                    ' Setting the text fires Txt_Id_TextChanged, which unlocks the layer and rule
                    ' lookups again.
                    Txt_Id.Text = 0
                    Txt_Id.Focus()

                End If

            End If

            'Configurar Botões de Registro.
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)

        End If 'If int_Result > -1 Then

        ' With an owner criterion the id box is disabled after every search. Its LostFocus and
        ' KeyDown handlers then skip it, because they require Enabled.
        If istr_criterion_owner.Trim.Length > 0 Then

            Txt_Id.Enabled = False

        End If 'If istr_criterion_owner.Trim.Length > 0 Then

        ibln_control_search = True

    End Sub

    '-------------------------------------------------
    'Nome: Localizar_Sub_Tabelas
    'Objetivo: Pesquisar as informações
    '-------------------------------------------------
    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double, ByVal Table_Name As String)

        ' Backticks are removed only to find the controls by name. The quoted name is still passed
        ' to the search.
        Dim Ctrl_Fields_Sub_Table() As Control = Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, True, False, "")

        Search_Sub_Table_Default(Id, Table_Name, Ctrl_Fields_Sub_Table, "", CO_Navigate_Broad, "", "", Nothing)

    End Sub
#End Region

End Class
