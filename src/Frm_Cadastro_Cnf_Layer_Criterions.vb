' Edits records of a criterion table named after the form, and lets the user build a text filter
' from the columns of a chosen layer table. The constructor works out the table name and an
' optional `vw_` view, then builds the search control list on a worker thread. Toolbar buttons and
' keyboard shortcuts lead to Save, Exclude, Search_Table_Dinamic and Localizar. A layer code in
' Txt_Id_Cnf_Layer drives Load_Table_Fields_Layer, which fills Dwg_Columns with each column's
' name, comment and type. The selected row, operator, And/Or and value are kept in shared fields
' that Btn_Add_Filter_Click joins into istr_command and shows in Txt_Filter. ibln_control_search
' mutes the lookup, reload and grid-selection handlers while code itself is changing fields.
Imports Falcon_Dic
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Clas_Pesquisa
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Mod_Structure_Table
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Mod_Hand

Public Class Frm_Cadastro_Cnf_Layer_Criterions
    ''' <summary>
    ''' The And/Or used by the next filter entry. It is not reset after an entry is added, so later
    ''' entries reuse it until another is picked.
    ''' </summary>
    Dim istr_condition As String = String.Empty
    ''' <summary>
    ''' The operator, taken verbatim from the caption of the operator button clicked last. It also
    ''' persists across added entries.
    ''' </summary>
    Dim istr_operator As String = String.Empty
    ''' <summary>
    ''' The column name and type come from the single selected row of Dwg_Columns. Both are emptied
    ''' when zero or several rows are selected.
    ''' </summary>
    Dim istr_column_name As String = String.Empty
    Dim istr_column_type As String = String.Empty
    ''' <summary>
    ''' An already quoted and escaped value. It stays empty until a value control changes, so an
    ''' entry can end right after its operator.
    ''' </summary>
    Dim istr_value_filter As String = String.Empty
    ''' <summary>
    ''' The filter entries in the order they were added. Undo drops the last one, and Txt_Filter is
    ''' always redrawn from this list.
    ''' </summary>
    Dim istr_command As New Generic.List(Of String)
    ''' <summary>
    ''' The code of the record last found by Localizar, or 0 when Txt_Id was not numeric at that
    ''' moment.
    ''' </summary>
    Dim idbl_ctrl_ids As Double = 0
    ''' <summary>
    ''' When this is non-empty, Txt_Id stays disabled and the value is passed to Search and
    ''' Search_Table_Dinamic.
    ''' </summary>
    Dim istr_criterion_owner As String = String.Empty
    ''' <summary>
    ''' When True, LostFocus lookups, layer reloads and grid selection handlers may run. Code that
    ''' changes fields itself sets it to False first and back to True afterwards.
    ''' </summary>
    Dim ibln_control_search As Boolean = True
    ''' <summary>
    ''' The table name is wrapped in backticks. The view name is `vw_` plus the bare table name, or
    ''' empty when no such view exists.
    ''' </summary>
    Private istr_Table_Name As String = String.Empty
    Private istr_View_Name As String = String.Empty
    ''' <summary>
    ''' Built once by Initialize_Controls and handed to Search on every Localizar call.
    ''' </summary>
    Private ICtrl_Fields_Control_Search As Windows.Forms.Control() = Nothing
    ''' <summary>
    ''' Starts as a fresh instance, so FormClosing can read Method_Exclude_Form_List even when no
    ''' parameters were given.
    ''' </summary>
    Private icls_Parameters_Forms As New Clas_Forms.Call_Forms

    Public Sub New(Optional Parameters_Forms As Clas_Forms.Call_Forms = Nothing)
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Table_Name = "`" & Normalize_Table_Name(Me.Name.ToString) & "`"
        ' For example, a table "`t`" gives "`vw_t`", with the backticks stripped before prefixing.
        istr_View_Name = "`vw_" & istr_Table_Name.Replace("`", "") & "`"
        ' Clearing the name lets later code fall back to the table simply by testing for an empty
        ' view name.
        If Not Valid_Table_Exists(istr_View_Name, "") Then
            istr_View_Name = String.Empty
        End If
        If Not IsNothing(Parameters_Forms) Then
            icls_Parameters_Forms = Parameters_Forms
            ' A Nothing Criterion_Owner becomes "", so the Trim.Length tests elsewhere never see
            ' Nothing.
            istr_criterion_owner = IIf(IsNothing(Parameters_Forms.Criterion_Owner), "", Parameters_Forms.Criterion_Owner)
        End If

        ' The control list used by Localizar is built on this thread, and New waits for it, so
        ' the list is ready before Load and no control is walked while the UI thread runs.
        Dim TI_Form As New Threading.Thread(AddressOf Initialize_Controls)
        TI_Form.IsBackground = True
        TI_Form.Start()
        TI_Form.Join()
    End Sub

    Private Sub Initialize_Controls()
        ' Fields are mapped against the view when it exists, otherwise against the table, with
        ' backticks removed. Decimal formatting below always uses the table name.
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")), 0, "", False)
        Set_Format_Field_Decimal(Me, istr_Table_Name)
    End Sub
    Private Sub Frm_Cadastro_Cnf_Layer_Criterions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ibln_control_search = False
        If Not IsNothing(Me.Owner) Then
            Me.Icon = Me.Owner.Icon
            ' Only forms opened from a list form, recognised by the owner's name containing
            ' CO_Form_List_Prefix, are centred on the owner and then moved 30 pixels lower.
            If Me.Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If
        End If
        ' With no criterion owner, buttons are reset through the rule using the Excluir caption.
        ' With one, Txt_Id is locked, as Localizar also does after each search.
        If istr_criterion_owner.Trim.Length = 0 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        Else
            Txt_Id.Enabled = False
        End If
        ibln_control_search = True
    End Sub

    Private Sub Frm_Cadastro_Cnf_Layer_Criterions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The owner is raised before this form releases its resources.
        If Not IsNothing(Me.Owner) Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub Frm_Cadastro_Cnf_Layer_Criterions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(Me.Owner) Then
            ' The owner's method named in Method_Exclude_Form_List is called by late binding with
            ' this form as its argument. Nothing is called when there is no Owner or the name is
            ' empty or Nothing.
            If IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List).Trim.Length > 0 Then
                CallByName(Me.Owner,
                           IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List), vbMethod, Me)
            End If
        End If
    End Sub
    Private Sub Frm_Cadastro_Cnf_Layer_Criterions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl with arrow keys moves to the first, previous, next or last record, and Ctrl+F3
        ' opens the search. Each one acts only if its button is enabled.
        If e.Control = True AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.Up : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Primeiro.Enabled Then Tsp_Barra_Opcoes_Tsb_Primeiro.PerformClick()
                Case Windows.Forms.Keys.Left : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Anterior.Enabled Then Tsp_Barra_Opcoes_Tsb_Anterior.PerformClick()
                Case Windows.Forms.Keys.Right : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Proximo.Enabled Then Tsp_Barra_Opcoes_Tsb_Proximo.PerformClick()
                Case Windows.Forms.Keys.Down : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Ultimo.Enabled Then Tsp_Barra_Opcoes_Tsb_Ultimo.PerformClick()
                Case Windows.Forms.Keys.F3 : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub Frm_Cadastro_Cnf_Layer_Criterions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The Alt and Shift keys are not checked with Ctrl here. Lookups are muted while the
        ' chosen button's click runs.
        If e.Control = True Then
            ibln_control_search = False
            Select Case e.KeyCode
                Case Windows.Forms.Keys.N : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Novo.Visible Then Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                Case Windows.Forms.Keys.S : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                Case Windows.Forms.Keys.E : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                Case Windows.Forms.Keys.L : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                ' When Fechar is disabled, Ctrl+F clicks Novo instead of closing. Escape below
                ' does the same.
                Case Windows.Forms.Keys.F : e.SuppressKeyPress = True : If Not Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then Tsp_Barra_Opcoes_Tsb_Novo.PerformClick() Else Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
            End Select
            ibln_control_search = True
        ElseIf e.Alt = False AndAlso e.Shift = False Then
            ibln_control_search = False
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F2 : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Novo.Visible Then Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                Case Windows.Forms.Keys.F3 : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                Case Windows.Forms.Keys.F6 : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                Case Windows.Forms.Keys.F8 : e.SuppressKeyPress = True : If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                Case Windows.Forms.Keys.Escape : e.SuppressKeyPress = True : If Not Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then Tsp_Barra_Opcoes_Tsb_Novo.PerformClick() Else Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                ' Lookups are turned back on before focus moves, so the LostFocus of the box being
                ' left can run its lookup.
                Case Windows.Forms.Keys.Enter : ibln_control_search = True
                    e.SuppressKeyPress = True : Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
                ' F4, F5 and F7 are matched so they fall into no action; their key presses are not
                ' suppressed.
                Case Windows.Forms.Keys.F4
                Case Windows.Forms.Keys.F5
                Case Windows.Forms.Keys.F7
            End Select
            ibln_control_search = True
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        Me.Close()
    End Sub
    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text, True)
        ' The caption is read after the rule call and compared in lower case without "&". When it
        ' is not CO_Rule_New, the layer code goes to 0. Through TextChanged, that clears the
        ' column grid only if lookups are on, and they are off when a shortcut fired the click.
        If sender.Text.ToString.ToLower.Replace("&", "") <> CO_Rule_New Then
            If Txt_Id_Cnf_Layer.Enabled Then Txt_Id_Cnf_Layer.Focus()
            Txt_Id_Cnf_Layer.Text = 0
        Else
            If Txt_Id.Enabled Then Txt_Id.Focus()
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        Dim int_Save As Integer = -1
        ' A non-numeric Txt_Id is saved as id 0.
        Dim dbl_Id As Double = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
        int_Save = Save(Me, istr_Table_Name, dbl_Id, False, Nothing, Nothing, Nothing, Nothing, "", "", True)
        ' A result of 1 resets the buttons, and 2 means the record is disabled. Any other value
        ' leaves the form as it is.
        If int_Save = 1 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
        ElseIf int_Save = 2 Then
            ' The default button is No, so pressing Enter does not reactivate the record.
            If MessageBox.Show("Este registro está desativado." & vbCrLf & "Deseja reativar este registro?",
                               Default_MessageBox_System,
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Save_Reactivate({istr_Table_Name}, dbl_Id, "", "") Then Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
            End If
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        ' The buttons are reset only when Exclude returns True. A non-numeric code is sent as 0.
        If Exclude(Me, istr_Table_Name, Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), "", "", True) Then Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, Tsp_Barra_Opcoes_Tsb_Primeiro.Click, Tsp_Barra_Opcoes_Tsb_Anterior.Click, _
    Tsp_Barra_Opcoes_Tsb_Proximo.Click, Tsp_Barra_Opcoes_Tsb_Ultimo.Click
        ' The sender's name is lowercased and matched by substring against the button constants.
        ' The first match in this order wins.
        Dim str_Comando As String = sender.Name.ToString.ToLower
        If str_Comando.Contains(CO_Btn_Manager_Search) Then
            Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_criterion_owner, "", Nothing, "", 0, False, False, False, "")
        ElseIf str_Comando.Contains(CO_Btn_Manager_Next) Then
            ' With a non-numeric code, Next starts from 0 and Previous from 1. For example, an
            ' empty box gives Localizar(0, Next) or Localizar(1, Previous).
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), CO_Navigate_Next)
        ElseIf str_Comando.Contains(CO_Btn_Manager_Previous) Then
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), CO_Navigate_Previous)
        ElseIf str_Comando.Contains(CO_Btn_Manager_First) Then
            ' First and Last ignore the current code and pass 0.
            Localizar(0, CO_Navigate_First)
        ElseIf str_Comando.Contains(CO_Btn_Manager_Last) Then
            Localizar(0, CO_Navigate_Last)
        End If
        str_Comando = Nothing
    End Sub

    Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Cnf_Layer.Click
        Search_Sub_Table_Click(Me, sender, "", "", "", False)
    End Sub

    Private Sub Btn_Cadastro_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cadastro_Cnf_Layer.Click
        Dim IFrms_Parameters As New Clas_Forms.Call_Forms
        Dim ITxt_Id As TextBox = Nothing

        'Tratamento de Cadastros que sub-tabelas
        Dim Objeto() As Control = Me.Controls.Find(sender.Name.ToString.Replace(CO_Button_Registration, CO_TextBox_Id), True)
        For Each Ctrl As TextBox In Objeto
            If TypeOf Ctrl Is TextBox Then ITxt_Id = Ctrl
        Next
        ' If several matches are found, the last one wins. Non-numeric text opens the registration
        ' form with Id 0.
        IFrms_Parameters.Id = IIf(IsNumeric(ITxt_Id.Text), ITxt_Id.Text, 0)
        Call_Form(Me, sender, IFrms_Parameters)
    End Sub

    Private Sub Btn_Reg_Navega_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reg_Pri_Cnf_Layer.Click, Btn_Reg_Prox_Cnf_Layer.Click, Btn_Reg_Ult_Cnf_Layer.Click, Btn_Reg_Ant_Cnf_Layer.Click
        ' The controls are found by the button's name. The operator, condition and form are passed
        ' to Navigate_Sub_Tables as empty starting values.
        Dim Ctrls() As Control = Get_Control_Fields_Sub_Tables(Me, sender.name, True, "", True, True, False, False, "")
        Dim str_Operator As String = ""
        Dim str_Condition As String = ""
        Dim F_Form As Form = Nothing

        Navigate_Sub_Tables(sender, Ctrls, str_Operator, str_Condition, F_Form)
    End Sub

    Private Sub Btn_Operator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Operator_ParOpen.Click, Btn_Operator_Bigger_Then.Click, Btn_Operator_Equal.Click, Btn_Operator_Bigger_Equal.Click, Btn_Operator_Less_Than.Click, Btn_Operator_Less_Equal.Click, Btn_Operator_Different.Click, Btn_Operator_ParClose.Click, Btn_Operator_Between.Click, Btn_Operator_Like.Click
        ' The caption becomes the operator text in the filter, exactly as the button shows it.
        istr_operator = sender.text
    End Sub
    Private Sub Btn_Condition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Operator_And.Click, Btn_Operator_Or.Click
        ' The captions "E" and "OU" join the next entry to the filter as SQL's AND and OR.
        istr_condition = If(sender Is Btn_Operator_And, "AND", "OR")
    End Sub

    Private Sub Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Value_Text.TextChanged, Rbt_True.CheckedChanged, Dtp_Value.ValueChanged
        ' The value control changed last gives the value of the next entry: a quoted text or date, or 1/0.
        istr_value_filter = If(sender Is Dtp_Value, "'" & Dtp_Value.Value.ToString("yyyy-MM-dd") & "'", If(sender Is Txt_Value_Text, "'" & Txt_Value_Text.Text.Replace("'", "''") & "'", If(Rbt_True.Checked, "1", "0")))
    End Sub

    Private Sub Txt_Id_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.LostFocus, Txt_Id_Cnf_Layer.LostFocus
        ' Leaving a code box looks the code up: the record's own, or the layer's.
        If ibln_control_search AndAlso sender.Enabled AndAlso CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
            ' Txt_Id looks up its own record without navigation. The layer box runs the sub-table
            ' search with its linked controls.
            If sender Is Txt_Id Then Localizar(CDbl(sender.Text)) Else Search_Sub_Table_LostFocus(Me, sender, Get_Control_Fields_Sub_Tables(Me, sender.Name, True, "", True, True, False, False, ""), "", "")
        End If
    End Sub

    Private Sub Btn_Undo_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Undo_Filter.Click
        ' Undo on an empty list only redraws. The first entry never carries an And/Or, so removing
        ' the last entry keeps the text well formed.
        If istr_command.Count > 0 Then istr_command.RemoveAt(istr_command.Count - 1)
        Upd_Txt_Filter()
    End Sub

    Private Sub Btn_Clear_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear_Filter.Click
        ' Clearing leaves the picked column, operator, And/Or and value in place for the next Add.
        istr_command.Clear()
        Upd_Txt_Filter()
    End Sub

    Private Sub Btn_Add_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add_Filter.Click
        ' An entry needs both a column and an operator. Otherwise nothing is added, but the text
        ' is still redrawn.
        ' After the first entry each one starts with its And/Or (AND when none was picked).
        If istr_column_name.Trim.Length > 0 AndAlso istr_operator.Trim.Length > 0 Then
            ' For example, "a = 1" first, then column b, operator ">" and value "2" with no And/Or
            ' picked gives " AND b > 2".
            istr_command.Add(If(istr_command.Count > 0, " " & If(istr_condition.Length > 0, istr_condition, "AND") & " ", "") & istr_column_name & " " & istr_operator & " " & istr_value_filter)
        End If
        Upd_Txt_Filter()
    End Sub

    Private Sub Txt_Id_Sub_Tabelas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id_Cnf_Layer.TextChanged
        ' The grid is reloaded only for user edits. Localizar mutes this handler and reloads the
        ' grid itself.
        If ibln_control_search Then
            With sender
                ' The box is repainted before the grid load, which runs several queries.
                .Update()
                Load_Table_Fields_Layer()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Entries are joined as they stand; each after the first carries its own And/Or. For example,
    ''' "a = 1" and " OR b &gt; 2" show as "a = 1 OR b &gt; 2".
    ''' </summary>
    Private Sub Upd_Txt_Filter()
        ' The text is rebuilt from scratch each time, so it always matches istr_command.
        Txt_Filter.Clear()
        For Each _item In istr_command
            Txt_Filter.Text &= _item.ToString
        Next
    End Sub

    Public Sub Localizar(ByVal Id As Double,
                         Optional ByVal Navigate_Type As String = "")
        Dim int_retorno As Integer = -1
        ' Lookups are muted during Search, so the fields it fills do not start LostFocus or
        ' TextChanged lookups.
        ibln_control_search = False
        ' The view is searched when it exists, otherwise the table.
        int_retorno = Search(Me, ICtrl_Fields_Control_Search, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name, istr_View_Name), Id, istr_criterion_owner, Navigate_Type, "", False)
        ' A result of -1 skips the button rule, but the owner lock and the flag below still apply.
        If int_retorno > -1 Then
            If int_retorno = 1 Then
                idbl_ctrl_ids = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
                ' The grid is loaded here because the layer box's TextChanged was muted while
                ' Search filled it.
                Load_Table_Fields_Layer()
            ElseIf int_retorno = 0 Then
                ' A result of 0 means nothing was found. The code is reset to 0 and focused, but
                ' only if the box is editable.
                If Txt_Id.Enabled Then
                    Txt_Id.Text = 0
                    Txt_Id.Focus()
                End If
            End If
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        End If
        ' The Txt_Id lock for criterion owners is applied again after each search, whatever its
        ' result.
        If istr_criterion_owner.Trim.Length > 0 Then Txt_Id.Enabled = False
        ibln_control_search = True
    End Sub
    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double,
                                     ByVal Table_Name As String)
        ' Backticks are stripped only to find the controls. The search receives Table_Name as
        ' given.
        Dim Vet_Ctrl As Control() = Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, "")
        Search_Sub_Table_Default(Id, Table_Name, Vet_Ctrl, "", CO_Navigate_Broad, "", "", Nothing)
    End Sub

    Private Sub Load_Table_Fields_Layer()
        Dim str_table_cnf_layer As String = String.Empty
        Dim str_view_layer As String = String.Empty
        Try
            ' A code of 0 or non-numeric text empties the grid instead of loading one.
            If CDbl(IIf(IsNumeric(Txt_Id_Cnf_Layer.Text), Txt_Id_Cnf_Layer.Text, 0)) > 0 Then
                ' This reads the table_layer column of the layer row with this id. CStr(CDbl(...))
                ' normalises the text, for example "007" becomes 7.
                str_table_cnf_layer = Get_Value_Field_Table("`table_layer`", CO_Table_Cnf_Layer, "`id` = " & CStr(CDbl(Txt_Id_Cnf_Layer.Text)), "", Integracao.BD_Falcon, False, True)
                ' The layer's view name is built the same way as in the constructor: `vw_` plus
                ' the bare table name.
                str_view_layer = "`vw_" & str_table_cnf_layer.Replace("`", "") & "`"
                If Not Valid_Table_Exists(str_view_layer, "") Then
                    str_view_layer = String.Empty
                End If
                ' The grid lists the view's columns when the view exists, otherwise the table's.
                Initialize_Dwg_Columns(IIf(str_view_layer.Trim.Length > 0, str_view_layer, str_table_cnf_layer))
            Else
                With Dwg_Columns
                    ' Rows and columns are both removed, so no columns from an earlier layer
                    ' remain.
                    If .RowCount > 0 Then .RowCount = 1
                    .Rows.Clear()
                    .Columns.Clear()
                End With
            End If
        Catch ex As Exception
            ' On failure the message is shown and the grid stays as it was when the error
            ' happened.
            MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Initialize_Dwg_Columns(ByVal Table_Name As String)
        ' This runs before the Try, so a failure here reaches the handler in
        ' Load_Table_Fields_Layer. Empty pieces of the comma list are skipped in the loop.
        Dim astr_columns_name() As String = Get_Columns_Name(Table_Name, Integracao.BD_Falcon).Split(",")

        Try
            ' SelectionChanged is muted while rows are added, so the picked column keeps its
            ' earlier value until the user selects a row.
            ibln_control_search = False
            With Dwg_Columns
                If .RowCount > 0 Then .RowCount = 1
                .Rows.Clear()
                .Columns.Clear()
                ' Three text columns are used: name, comment and type. Dwg_Columns_Click and
                ' SelectionChanged read the cells by these names.
                .ColumnCount = 3
                .Columns(0).Name = "column_name"
                .Columns(0).HeaderText = "Coluna"
                .Columns(0).ValueType = GetType(String)
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Name = "column_comment"
                .Columns(1).HeaderText = "Descrição"
                .Columns(1).ValueType = GetType(String)
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).Name = "column_type"
                .Columns(2).HeaderText = "Tipo"
                .Columns(2).ValueType = GetType(String)
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                For Each Column As String In astr_columns_name
                    If Column.Trim.Length > 0 Then
                        ' The row is added with a placeholder cell and then filled by name.
                        ' NewRowIndex - 1 relies on the new-row placeholder being last, so it
                        ' points at the row just added.
                        .Rows.Add(New String() {0})
                        .Rows(.NewRowIndex - 1).Cells("column_name").Value = Column
                        ' Each column costs two more queries, one for its comment and one for its
                        ' data type.
                        .Rows(.NewRowIndex - 1).Cells("column_comment").Value = Get_Column_Comment(Table_Name, Column, Integracao.BD_Falcon)
                        .Rows(.NewRowIndex - 1).Cells("column_type").Value = Get_Data_Type(Table_Name, Column, Integracao.BD_Falcon)
                    End If
                Next
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
                .Update()
            End With
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally turns lookups back on even when building the grid fails.
            ibln_control_search = True
        End Try

    End Sub

    Private Sub Dwg_Columns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dwg_Columns.Click
        ' When exactly one row is selected, its name and type are stored. Otherwise both are
        ' cleared, and Add then adds no entry.
        If ibln_control_search Then
            With sender.SelectedRows
                If .Count = 1 Then
                    istr_column_name = .Item(0).Cells("column_name").Value
                    istr_column_type = .Item(0).Cells("column_type").Value
                Else
                    istr_column_name = String.Empty
                    istr_column_type = String.Empty
                End If
            End With
        End If
    End Sub

    Private Sub Dwg_Columns_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dwg_Columns.SelectionChanged
        ' This mirrors Dwg_Columns_Click, so keyboard moves update the picked column too. Nothing
        ' changes while the grid is being rebuilt.
        If ibln_control_search Then
            With sender.SelectedRows
                If .Count = 1 Then
                    istr_column_name = .Item(0).Cells("column_name").Value
                    istr_column_type = .Item(0).Cells("column_type").Value
                Else
                    istr_column_name = String.Empty
                    istr_column_type = String.Empty
                End If
            End With
        End If
    End Sub
End Class
