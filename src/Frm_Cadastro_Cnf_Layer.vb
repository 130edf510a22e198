' Windows Forms maintenance screen for layer configuration records. The constructor derives a
' backticked table name and an optional "vw_" view name, takes optional caller parameters (owner
' criterion, starting id, close callback), and gathers the search controls on a worker thread that
' it waits on. Toolbar buttons and keyboard shortcuts lead to handlers that pass save, delete,
' search, print, default and audit work to shared helper modules, each using the table name and
' the numeric Id text. Localizar handles lookup by id and record navigation, reading from the view
' when one exists. The shared ibln_control_search flag is cleared around programmatic lookups and
' shortcut dispatch, so focus events raised during them do not start a second lookup.
Imports Falcon_Dic
Imports Falcon_Rel
Imports Falcon_Sup
Public Class Frm_Cadastro_Cnf_Layer

    ' Tabela principal ou responsável deste form
    Private istr_criterion_owner As String = String.Empty
    ' Armazena Ultimo codigo encontrado 
    Private idbl_ctrl_ids As Double = 0
    ' Controla eventos de pesquisas
    Private ibln_control_search As Boolean = True
    ' Metodo a ser chamando quando form fechar
    Private istr_method_exclude_form_list As String = String.Empty
    ' Nome da tabela para o form
    Private istr_table_name As String = String.Empty
    ' Nome da view para o form
    Private istr_view_name As String = String.Empty
    ' Vetor dos controles do form
    Private ICtrl_Fields_Control_Search() As Control = Nothing
    ' Parametros forom por outro form
    Private icls_Parameters_Forms As Clas_Forms.Call_Forms = Nothing

    ''' <summary>
    ''' Parameters_Forms may be Nothing, which opens a standalone screen with no owner criterion, no
    ''' starting id and no close callback.
    ''' </summary>
    Public Sub New(Optional ByVal Parameters_Forms As Clas_Forms.Call_Forms = Nothing)
        InitializeComponent()
        ' The flag stays False until Localizar or a key handler sets it back to True, so the Id
        ' and description focus handlers do nothing until then.
        ibln_control_search = False
        ' Local para informação dos nomes das tabelas e cuidar para nao sobrescrever
        istr_table_name = "`" & Normalize_Table_Name(Me.Name.ToString()) & "`"
        istr_view_name = "`vw_" & istr_table_name.Replace("`", "") & "`"
        ' When the view does not exist the name is cleared, and both Initialize_Controls and
        ' Localizar fall back to the table.
        If Not Valid_Table_Exists(istr_view_name) Then istr_view_name = String.Empty

        ' Parameters form
        If Not IsNothing(Parameters_Forms) Then
            ' Null text fields in the parameters are turned into empty strings, so the later
            ' Trim.Length checks cannot fail on Nothing.
            icls_Parameters_Forms = Parameters_Forms
            ' Metodo a ser chamando quando form fechar
            istr_method_exclude_form_list = If(IsNothing(Parameters_Forms.Method_Exclude_Form_List), "", Parameters_Forms.Method_Exclude_Form_List)
            ' Busca informação do Owner e Id
            istr_criterion_owner = If(IsNothing(Parameters_Forms.Criterion_Owner), "", Parameters_Forms.Criterion_Owner)
            ' Only a positive id is remembered, and it also switches the toolbar to the
            ' owner-criterion mode. The Load handler later uses that id to reload the record.
            If Parameters_Forms.Id > 0 Then
                ' Ultimo codigo encontrado
                idbl_ctrl_ids = Parameters_Forms.Id
                ' Inicializa rotina de botões para o modo de pesquisa
                Falcon_Dic.Clas_Objetos.Rule_Inicialize_Tools_Bars_Criterion_Onwer(Tsp_Barra_Opcoes, istr_criterion_owner)
            End If
        End If

        ' Efetua toda inicialização dos objetos do metodo 
        Dim ThrInitialize As New Threading.Thread( _
                Sub()
                    ' New waits for this, so ICtrl_Fields_Control_Search is set before Load and
                    ' no control is walked while the UI thread runs.
                    Initialize_Controls()
                End Sub)
        ' Marked as a background thread so it cannot keep the process alive. Because Join is
        ' called, the constructor does not return until the control list exists.
        ThrInitialize.IsBackground = True
        ThrInitialize.Start()
        ThrInitialize.Join()
    End Sub

    '-------------------------------------------------------------------------------------
    ' Inicilaiza Controles por metodos paralelos
    '-------------------------------------------------------------------------------------
    Private Sub Initialize_Controls()
        ' The backticks are removed before the name is passed on. The view name is used when one
        ' was found and the table name otherwise, so the controls match whichever source Localizar
        ' will query.
        ICtrl_Fields_Control_Search = Clas_Objetos.Get_Fields_Control(Me, IIf(istr_view_name.Trim.Length = 0, istr_table_name.Replace("`", ""), istr_view_name.Replace("`", "")))
    End Sub

    '-------------------------------------------------------------------------------------
    '   Inicializa combobox Tipo Geometria
    '-------------------------------------------------------------------------------------
    Private Sub Initialize_Geometria()
        ' Items are cleared first, so a repeated call leaves the same three geometry entries
        ' instead of duplicating them.
        With Cbx_Geometria
            .Items.Clear()
            .Items.Add("Polígono")
            .Items.Add("Linha")
            .Items.Add("Ponto")
        End With
    End Sub

    ''' <summary>
    ''' Runs after the constructor, so the control list, the owner criterion and any starting id are
    ''' already set.
    ''' </summary>
    Private Sub Frm_Cnf_Layer_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not IsNothing(Me.Owner) Then
            Me.Icon = Me.Owner.Icon
            ' Define se cadastro de Layer é principal ou dependente de um outro cadastro
            If Me.Owner.Name.Contains(Falcon_Dic.Clas_Objetos.CO_Form_List_Prefix) Then
                ' Centering and the 30-pixel offset apply only when the owner's name contains the
                ' form-list prefix, which marks this form as a secondary window.
                Clas_Main.Center_Form_By_Owner(Me, Me.Owner)
                ' Ajusta topo - porque esta janela é secundária 
                Me.Top += 30
            End If
        End If

        ' Primeira verificação entre chamada novo registrode tela principal
        ' ou registro dependente
        If istr_criterion_owner.Trim.Length = 0 Then
            ' With no owner criterion, the default registration rule is applied using the delete
            ' button's text. With a criterion, the Id is fixed by the owner and cannot be edited.
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text)
        Else
            ' Restringe manipulação do Código 
            Txt_Id.Enabled = False
        End If

        ' Regra de continuação do uma ultima pesquisa 
        ' Em caso de abertura do formulario filho e novamente o pai, verificar o registro encontrado para manter
        If idbl_ctrl_ids > 0 Then Call Localizar(idbl_ctrl_ids, Falcon_Dic.Clas_Objetos.CO_Navigate_Broad)
    End Sub

    ''' <summary>
    ''' Bringing the owner to the front lets a parent screen regain the foreground after this
    ''' dependent form closes.
    ''' </summary>
    Private Sub Frm_Cnf_Layer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Metodo para activar formulario em caso de form dependente em exibição 
        If Not IsNothing(Me.Owner) Then Me.Owner.BringToFront()
        ' Libera memoria de instanciamento do formulario
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' FormClosing runs before FormClosed, so the owner's callback still receives a live form
    ''' instance.
    ''' </summary>
    Private Sub Frm_Cnf_Layer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Execução de metodo informando fechamento do formulario
        If Not IsNothing(Me.Owner) Then
            ' CallByName invokes the owner's method named in the parameters by late binding and
            ' passes this form as its single argument. An empty name skips the call.
            If istr_method_exclude_form_list.Trim.Length > 0 Then CallByName(Me.Owner, istr_method_exclude_form_list, CallType.Method, Me)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl with the arrow keys moves to the first, previous, next or last record, and Ctrl+F3
    ''' opens search. Combinations that also hold Alt or Shift are ignored.
    ''' </summary>
    Private Sub Frm_Cnf_Layer_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Chaves de pesquisas e navegações 
        If e.Control Then
            If Not e.Alt AndAlso Not e.Shift Then
                With Me
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.SuppressKeyPress = True
                            ' Each navigation click runs only while its button is enabled, so
                            ' keyboard and toolbar follow the same availability rules.
                            If .Tsp_Barra_Opcoes_Tsb_Primeiro.Enabled Then .Tsp_Barra_Opcoes_Tsb_Primeiro.PerformClick()
                        Case Keys.Left
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Anterior.Enabled Then .Tsp_Barra_Opcoes_Tsb_Anterior.PerformClick()
                        Case Keys.Right
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Proximo.Enabled Then .Tsp_Barra_Opcoes_Tsb_Proximo.PerformClick()
                        Case Keys.Down
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Ultimo.Enabled Then .Tsp_Barra_Opcoes_Tsb_Ultimo.PerformClick()
                        Case Keys.F3
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then .Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                    End Select
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl shortcuts and plain function keys are handled here. Navigation by Ctrl plus arrow keys
    ''' is left to KeyUp.
    ''' </summary>
    Private Sub Frm_Cnf_Layer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Chaves de rotinas
        If e.Control Then
            ' The flag is cleared while a shortcut clicks a button, so focus changes caused by
            ' that click do not make the Id field start its own lookup.
            ibln_control_search = False

            With Me
                Select Case e.KeyCode
                    Case Keys.N
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Novo.Visible Then .Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()

                    Case Keys.S
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then .Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()

                    Case Keys.E
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then .Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()

                    Case Keys.L
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then .Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                    Case Keys.I
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Imprimir.Enabled Then .Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()

                    Case Keys.P
                        e.SuppressKeyPress = True
                        If .Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then .Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()

                    Case Keys.F
                        e.SuppressKeyPress = True
                        ' When the close button is disabled, Ctrl+F clicks the new-record button
                        ' instead of closing the form.
                        If Not .Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                            .Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                        Else
                            .Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                        End If

                    ' These keys are matched but do nothing. VB Select Case does not fall through
                    ' to the next case.
                    Case Keys.G
                    Case Keys.H
                    Case Keys.M
                    Case Keys.O
                End Select
            End With

            ibln_control_search = True
        Else
            ' Chaves de funções
            If Not e.Alt AndAlso Not e.Shift Then
                ibln_control_search = False
                With Me
                    Select Case e.KeyCode
                        Case Keys.F2
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Novo.Visible Then .Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()

                        Case Keys.F3
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then .Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                        ' F4 and F5 match empty cases, so only F6 saves. F9 likewise does nothing,
                        ' and F10 sets the default record.
                        Case Keys.F4
                        Case Keys.F5
                        Case Keys.F6
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then .Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()

                        Case Keys.F7
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Imprimir.Enabled Then .Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()

                        Case Keys.F8
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso .Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then .Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()

                        Case Keys.F9
                        Case Keys.F10
                            e.SuppressKeyPress = True
                            If .Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then .Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()

                        Case Keys.Escape
                            e.SuppressKeyPress = True
                            ' Escape behaves like Ctrl+F: it closes the form when closing is
                            ' allowed and otherwise starts a new record.
                            If Not .Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                                .Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                            Else
                                .Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                            End If

                        Case Keys.Enter
                            ' The flag is set back to True before moving focus, so leaving the Id
                            ' field with Enter does trigger its lookup in Txt_Id_LostFocus.
                            ibln_control_search = True
                            e.SuppressKeyPress = True
                            .SelectNextControl(.ActiveControl, True, True, True, False)
                    End Select
                End With
                ibln_control_search = True
            End If
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text)
        ' The button text is read after the registration rule has run and is compared in lower
        ' case with the "&" mnemonic removed. If it matches the new-record constant, focus goes to
        ' the Id field; otherwise it goes to the description.
        If sender.Text.ToString.ToLower.Replace("&", "") = Falcon_Dic.Clas_Objetos.CO_Rule_New Then
            If Txt_Id.Enabled Then Txt_Id.Focus()
        Else
            If Txt_Descricao.Enabled Then Txt_Descricao.Focus()
        End If
    End Sub


    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        ' A non-numeric Id is saved as 0. For example, the text "abc" gives dblId = 0.
        Dim int_Save As Integer = -1
        Dim dblId As Double = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
        ' Gravação do registro
        int_Save = Mod_Query.Save( _
                                Me _
                                , istr_table_name _
                                , dblId)
        ' Ajuste de tarja de novo registro - conforme tratamento 
        If int_Save = 1 Then
            ' A save result of 1 resets the toolbar. A result of 2 asks whether to reactivate the
            ' record, with No as the default button. Any other result leaves the screen as it is.
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text)
        ElseIf int_Save = 2 Then
            ' Reativação de cadastro desativado
            If MessageBox.Show("Este registro está desativado." & vbNewLine & _
                               "Deseja reativar este registro?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Reactivation receives the table name wrapped in a one-element array together
                ' with the same id that was just saved.
                If Mod_Query.Save_Reactivate(New String() {istr_table_name}, dblId) Then
                    Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text)
                End If
            End If
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        ' The toolbar is reset only when Exclude returns True. The id follows the same
        ' non-numeric-to-0 rule as saving.
        If Mod_Query.Exclude(Me, istr_table_name, _
                                 Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))) Then
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves five buttons and tells them apart by checking whether the lower-cased
    ''' button name contains each manager constant. The checks run in this order, and the first
    ''' match wins.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, _
                                                                                                Tsp_Barra_Opcoes_Tsb_Primeiro.Click, _
                                                                                                Tsp_Barra_Opcoes_Tsb_Anterior.Click, _
                                                                                                Tsp_Barra_Opcoes_Tsb_Proximo.Click, _
                                                                                                Tsp_Barra_Opcoes_Tsb_Ultimo.Click
        Dim NameButton As String = sender.Name.ToString.ToLower()
        If NameButton.Contains(Falcon_Dic.Clas_Objetos.CO_Btn_Manager_Search) Then
            ' Pesquisa ainda limitando por outra tabela - será utilizado criterio da tabela principal
            Call Falcon_Dic.Clas_Pesquisa.Search_Table_Dinamic(Me, Clas_Objetos.CO_Method_Search_Default, istr_table_name, istr_criterion_owner)
        ElseIf NameButton.Contains(Falcon_Dic.Clas_Objetos.CO_Btn_Manager_Next) Then
            ' Next uses 0 as the starting id when the Id text is not numeric, while Previous uses
            ' 1. For example, blank text gives Localizar(0, next) or Localizar(1, previous).
            Call Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), Falcon_Dic.Clas_Objetos.CO_Navigate_Next)
        ElseIf NameButton.Contains(Falcon_Dic.Clas_Objetos.CO_Btn_Manager_Previous) Then
            Call Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), Falcon_Dic.Clas_Objetos.CO_Navigate_Previous)
        ElseIf NameButton.Contains(Falcon_Dic.Clas_Objetos.CO_Btn_Manager_First) Then
            ' First and last ignore the current id and pass 0, leaving the choice of record to the
            ' navigation type.
            Localizar(0, Falcon_Dic.Clas_Objetos.CO_Navigate_First)
        ElseIf NameButton.Contains(Falcon_Dic.Clas_Objetos.CO_Btn_Manager_Last) Then
            Localizar(0, Falcon_Dic.Clas_Objetos.CO_Navigate_Last)
        End If
        NameButton = Nothing
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click
        Print_Cadastro_Falcon_Tipo_Modelo(Me, istr_table_name, 1)
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Padrao_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Padrao.Click
        ' The default is set only for a numeric id greater than 0. Blank text, 0 and negative ids
        ' are ignored.
        If IsNumeric(Txt_Id.Text) Then If Convert.ToDouble(Txt_Id.Text) > 0 Then Set_Default_Registry(istr_table_name, Convert.ToDouble(Txt_Id.Text))
    End Sub

    Private Sub Sts_Barra_Situacao_DoubleClick(sender As Object, e As EventArgs) Handles Sts_Barra_Situacao.DoubleClick
        ' A double-click on the status bar opens the audit view for the current id, or for 0 when
        ' the text is not numeric.
        Visualize_Audit(Me, istr_table_name, Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)))
    End Sub

    Private Sub Txt_Id_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id.LostFocus
        ' Evita pesquisas paralelas
        If ibln_control_search Then
            ' IIf evaluates both branches and returns Object, so the comparison is late-bound. For
            ' example, "12" while the stored id is 12 runs no lookup, while "13" calls
            ' Localizar(13).
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then
                If Not idbl_ctrl_ids = Convert.ToDouble(sender.text) Then
                    ' Ação necessita ser realizada para manter os botões caso tenha sido desabilidatos
                    Call Localizar(Convert.ToDouble(sender.Text))
                End If
            Else
                ' Only blank text is replaced with "0". Non-numeric text, 0 and negative values
                ' are left as typed.
                If sender.Text.ToString.Trim.Length = 0 Then sender.Text = "0"
            End If
        End If
    End Sub

    Private Sub Txt_Id_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id.GotFocus
        ' Evita pesquisas paralelas
        If ibln_control_search Then
            sender.SelectAll()
            ' Armazena ultimo numero selecionado
            idbl_ctrl_ids = Convert.ToDouble(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Id_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Id.KeyPress
        Integer_Only(e.KeyChar)
    End Sub

    Private Sub Txt_Id_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Id.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            ' F3 inside the Id field opens the search directly, whatever the form-level key
            ' handling does.
            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
        End If
    End Sub


    Private Sub Other_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.GotFocus
        ' Evita pesquisas paralelas
        If ibln_control_search Then
            sender.SelectAll()
        End If
    End Sub

    Private Sub Other_Fields_LostFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.LostFocus
        ' Evita pesquisas paralelas
        If ibln_control_search Then
            ' The case change runs only while the flag is True, so values filled in during a
            ' lookup are not rewritten as they move focus.
            sender.Text = Get_First_ToUpper(sender.Text.ToString())
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    '   Localizar registro
    '-------------------------------------------------------------------------------------
    '   Id = Codigo do registro a ser Localizado 
    '   Navigate_Type = Rotina de navegação entre registros 
    '-------------------------------------------------------------------------------------
    Public Sub Localizar(ByVal Id As Double, _
                         Optional ByVal Navigate_Type As String = "")
        ' The default of -1 is kept unless Search returns another value, and -1 skips all of the
        ' result handling below.
        Dim XResult As Integer = -1
        ' The flag is cleared for the whole lookup, so the Txt_Id.Focus call below and any focus
        ' moves made by Search do not start a nested lookup through the focus handlers.
        ibln_control_search = False
        ' Função de Localizar mudou de chamada em relação a função de LocalizarLigacao pelo fato 
        ' de existirem dois controles com mesmo "TAG", que deverão ser incluso nas pesquisas 
        XResult = Falcon_Dic.Mod_Query.Search(Me _
                                              , ICtrl_Fields_Control_Search _
                                              , IIf(istr_view_name.Trim.Length = 0, istr_table_name, istr_view_name) _
                                              , Id _
                                              , istr_criterion_owner _
                                              , Navigate_Type)
        ' A result of 1 records the Id now shown as the last one found. A result of 0 resets an
        ' editable Id field to 0 and focuses it. Both results, and any other non-negative value,
        ' then reset the toolbar.
        If XResult > -1 Then
            If XResult = 1 Then
                ' Ultimo codigo lcaoalizado
                idbl_ctrl_ids = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
            ElseIf XResult = 0 Then
                If Txt_Id.Enabled Then
                    Txt_Id.Text = 0
                    Txt_Id.Focus()
                End If
            End If
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text)
        End If
        ' Inibe novas pesquisas internas
        If istr_criterion_owner.Trim.Length > 0 Then
            ' With an owner criterion, the Id field is disabled after every lookup, whatever the
            ' result, so the user cannot search outside the owner's records.
            Txt_Id.Enabled = False
        End If
        ' Restoring the flag at the end turns the focus handlers back on. Until Localizar or a key
        ' handler first runs, the False value set in the constructor keeps them off.
        ibln_control_search = True
    End Sub
End Class
