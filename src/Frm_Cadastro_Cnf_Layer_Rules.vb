' Windows Forms screen for maintaining layer rules. A header record holds the id, description and
' layer id, and a grid below it holds the rule's conditions, each made of a column, an operator
' and a value. The constructor works out the main table and an optional view from the form's own
' name and collects the search fields; Load then sets up the toolbar and fills the condition grid.
' Picking a layer fills Dwg_Columns with that layer's id_ columns. Clicking a column and then a
' value in Dwg_Values fills the condition fields, and Incluir saves them. The shared flag
' ibln_control_search mutes the focus and text handlers while code changes fields, so those
' changes do not start searches.
Imports System.Threading
Imports Falcon_Sup
Imports Falcon_Dic
Imports Falcon_Dic.Clas_Objetos
Public Class Frm_Cadastro_Cnf_Layer_Rules

#Region "Atributos"

    ''' <summary>
    ''' Holds the numeric id a box had when it got focus, or after a successful Localizar. Both
    ''' Txt_Id and Txt_Id_Cnf_Layer compare against it on LostFocus, so leaving a box with an
    ''' unchanged id starts no new search.
    ''' </summary>
    Private idbl_ctrl_ids As Double = 0                                         'Variável que controla a alteração do foco entre (Txt_Id) e (Dwg_Columns)
    Private istr_criterion_owner As String = String.Empty                       'Criterio vindo de outro formlário
    ''' <summary>
    ''' While False, the GotFocus, LostFocus and layer TextChanged handlers do nothing. Load, the
    ''' keyboard shortcuts and Localizar turn it off around their work and back on at the end.
    ''' </summary>
    Private ibln_control_search As Boolean = True                               'Variável para controlara busca dentro do formulário
    ''' <summary>
    ''' Kept wrapped in backticks; callers strip them with Replace("`", "") wherever the bare name
    ''' is needed.
    ''' </summary>
    Private istr_Table_Name As String = String.Empty                            'Tabela principal do formulário
    ''' <summary>
    ''' Empty when no view exists, and Initialize_Controls and Localizar test its trimmed length to
    ''' fall back to the table.
    ''' </summary>
    Private istr_View_Name As String = String.Empty                             'View auxiliar para preenchimento de camos do formulário
    ''' <summary>
    ''' Filled once by Initialize_Controls and passed to every Mod_Query.Search call in Localizar.
    ''' </summary>
    Private ICtrl_Fields_Control_Search() As Control = Nothing                  'Campos de pesquisa, fora do grupo principal
    ''' <summary>
    ''' Starts as a fresh instance, so FormClosing can read Method_Exclude_Form_List even when no
    ''' parameters were passed.
    ''' </summary>
    Private icls_Parameters_Forms As New Clas_Forms.Call_Forms                 'Parametros do formulário

#End Region

#Region "Inicialização do formulário"

    ''' <summary>
    ''' With no parameters, the default Call_Forms and an empty owner criterion stay in place.
    ''' </summary>
    Public Sub New(Optional Parameters_Forms As Clas_Forms.Call_Forms = Nothing)
        ' Initialize the form with parameters
        InitializeComponent()

#Region "Definir o nome da tabela e a view"
        ' The table name is the form's Name passed through Normalize_Table_Name and quoted. The
        ' view name is that bare name with a vw_ prefix, so a table `x` gives the view `vw_x`.
        istr_Table_Name = "`" + Mod_Head.Normalize_Table_Name(Me.Name.ToString()) + "`"
        istr_View_Name = "`vw_" + istr_Table_Name.Replace("`", "") + "`"

        ' An empty view name is the marker for "search the table itself"; it is tested later
        ' instead of querying for the view again.
        If Mod_Structure_Table.Valid_Table_Exists(istr_View_Name, "") = False Then
            istr_View_Name = String.Empty
        End If
#End Region

        If IsNothing(Parameters_Forms) = False Then
            icls_Parameters_Forms = Parameters_Forms
            ' A Nothing criterion becomes an empty string, so the .Trim() calls in Load and
            ' Localizar always get a string.
            istr_criterion_owner = IIf(IsNothing(Parameters_Forms.Criterion_Owner), "", Parameters_Forms.Criterion_Owner)
        End If

        ' Initialize form controls list on a separate thread; New waits for it, so the list is
        ' ready before Load and no control is walked while the UI thread runs.
        Dim nTThread As Thread = New Thread(AddressOf Initialize_Controls)

        nTThread.IsBackground = True
        nTThread.Start()
        nTThread.Join()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started in New. It reads field definitions from the view if one
    ''' exists, otherwise from the table, passing the name without backticks. Decimal formatting, by
    ''' contrast, receives the quoted table name.
    ''' </summary>
    Private Sub Initialize_Controls()
        ' Retrieve and store the form's fields control for future use
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, IIf(istr_View_Name.Trim().Length() = 0,
                                                                 istr_Table_Name.Replace("`", ""),
                                                                 istr_View_Name.Replace("`", "")), 0, "", False)

        ' Formats the decimal fields of the columns based on the table that the current window represents
        Set_Format_Field_Decimal(Me, istr_Table_Name)
    End Sub

#End Region

#Region "Carregar formulário"

    ''' <summary>
    ''' Search is switched off while the toolbar and detail grid are set up, so focus moves during
    ''' loading trigger no record lookups.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Rules_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ibln_control_search = False

        If IsNothing(Owner) = False Then
            Icon = Owner.Icon

            ' When opened from a list form, whose name contains CO_Form_List_Prefix, the window is
            ' centred on that form and then moved down 30 pixels.
            If Owner.Name.Contains(CO_Form_List_Prefix) = True Then
                Clas_Main.Center_Form_By_Owner(Me, Owner)
                Top = Top + 30
            End If
        End If

        ' With no criterion from the owner, the toolbar gets the rule tied to the Excluir button's
        ' text. With a criterion, Txt_Id is locked so the user cannot move to another record;
        ' Localizar locks it again after every search.
        If istr_criterion_owner.Trim().Length() = 0 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        Else
            Txt_Id.Enabled = False
        End If

        ' Fills the condition grid from the current header fields; at this point no record has
        ' been searched yet.
        Load_Cnf_Layer_Rules_Det()

        ibln_control_search = True
    End Sub

    ''' <summary>
    ''' Brings the calling form back to the front and releases this form's resources as soon as it
    ''' closes.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Rules_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If IsNothing(Owner) = False Then
            Owner.BringToFront()
        End If

        Dispose()
    End Sub

    ''' <summary>
    ''' If the caller named a method in Method_Exclude_Form_List, that method is called on the owner
    ''' by name through late binding, with this form as its only argument. A blank or Nothing name
    ''' skips the call.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Rules_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (IsNothing(Owner) = False) AndAlso (IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List).Trim().Length() > 0) Then
            CallByName(Owner, IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List), CallType.Method, Me)
        End If
    End Sub

#End Region

#Region "Validações Gerais"

    ''' <summary>
    ''' Ctrl+arrow keys step through records (Up first, Left previous, Right next, Down last), and
    ''' Ctrl+F3 opens the search. This only happens when Alt and Shift are up. Each shortcut clicks
    ''' its toolbar button only if that button is enabled, so the button rules also govern the keys.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Rules_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Check if the Ctrl key is pressed
        If (e.Control = True) Then
            ' Check if the Alt and Shift keys are not pressed
            If (e.Alt = False) AndAlso (e.Shift = False) Then
                Select Case e.KeyCode
                    Case Windows.Forms.Keys.Up
                        e.SuppressKeyPress = True

                        ' Check if the "Primeiro Registro" button is enabled before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Primeiro.Enabled = True) Then
                            Tsp_Barra_Opcoes_Tsb_Primeiro.PerformClick()
                        End If
                    Case Windows.Forms.Keys.Left
                        e.SuppressKeyPress = True

                        ' Check if the "Registro Anterior" button is enabled before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Anterior.Enabled = True) Then
                            Tsp_Barra_Opcoes_Tsb_Anterior.PerformClick()
                        End If
                    Case Windows.Forms.Keys.Right
                        e.SuppressKeyPress = True

                        ' Check if the "Próximo Registro" button is enabled before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Proximo.Enabled = True) Then
                            Tsp_Barra_Opcoes_Tsb_Proximo.PerformClick()
                        End If
                    Case Windows.Forms.Keys.Down
                        e.SuppressKeyPress = True

                        ' Check if the "Último Registro" button is enabled before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Ultimo.Enabled = True) Then
                            Tsp_Barra_Opcoes_Tsb_Ultimo.PerformClick()
                        End If
                    Case Windows.Forms.Keys.F3
                        e.SuppressKeyPress = True

                        ' Check if the "Localizar" button is enabled and visible before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Localizar.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Localizar.Visible = True) Then
                            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toolbar shortcuts. Ctrl+N, S, E, L and F work whatever the Alt and Shift state; F2, F3, F6,
    ''' F8, Esc and Enter work only with no modifier. Search is off while the click runs, so focus
    ''' changes caused by the button do not start LostFocus lookups.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Rules_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.Control = True) Then
            ibln_control_search = False

            Select Case e.KeyCode
                Case Windows.Forms.Keys.N
                    e.SuppressKeyPress = True

                    ' Check if the "Novo" button is enabled and visible before performing the click event
                    If (Tsp_Barra_Opcoes_Tsb_Novo.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Novo.Visible = True) Then
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    End If
                Case Windows.Forms.Keys.S
                    e.SuppressKeyPress = True

                    ' Check if the "Salvar" button is enabled and visible before performing the click event
                    If (Tsp_Barra_Opcoes_Tsb_Salvar.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Salvar.Visible = True) Then
                        Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                    End If
                Case Windows.Forms.Keys.E
                    e.SuppressKeyPress = True

                    ' Check if the "Excluir" button is enabled and visible before performing the click event
                    If (Tsp_Barra_Opcoes_Tsb_Excluir.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Excluir.Visible = True) Then
                        Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                    End If
                Case Windows.Forms.Keys.L
                    e.SuppressKeyPress = True

                    ' Check if the "Localizar" button is enabled and visible before performing the click event
                    If (Tsp_Barra_Opcoes_Tsb_Localizar.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Localizar.Visible = True) Then
                        Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                    End If
                Case Windows.Forms.Keys.F
                    ' A disabled Fechar means a record is being edited, so this shortcut cancels
                    ' through Novo instead of closing the form.
                    e.SuppressKeyPress = True

                    ' If "Fechar" is disabled, perform "Novo"; otherwise perform "Fechar"
                    If (Tsp_Barra_Opcoes_Tsb_Fechar.Enabled = False) Then
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    Else
                        Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                    End If
            End Select

            ibln_control_search = True
        Else
            ' Check if the Alt and Shift keys are not pressed
            If (e.Alt = False) AndAlso (e.Shift = False) Then
                ibln_control_search = False

                Select Case e.KeyCode
                    Case Windows.Forms.Keys.F2
                        e.SuppressKeyPress = True

                        ' Check if the "Novo" button is enabled and visible before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Novo.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Novo.Visible = True) Then
                            Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                        End If
                    Case Windows.Forms.Keys.F3
                        e.SuppressKeyPress = True

                        ' Check if the "Localizar" button is enabled and visible before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Localizar.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Localizar.Visible = True) Then
                            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                        End If
                    Case Windows.Forms.Keys.F6
                        e.SuppressKeyPress = True

                        ' Check if the "Salvar" button is enabled and visible before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Salvar.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Salvar.Visible = True) Then
                            Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                        End If
                    Case Windows.Forms.Keys.F8
                        e.SuppressKeyPress = True

                        ' Check if the "Excluir" button is enabled and visible before performing the click event
                        If (Tsp_Barra_Opcoes_Tsb_Excluir.Enabled = True) AndAlso (Tsp_Barra_Opcoes_Tsb_Excluir.Visible = True) Then
                            Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                        End If
                    Case Windows.Forms.Keys.Escape
                        e.SuppressKeyPress = True

                        ' If "Fechar" is disabled, perform "Novo"; otherwise perform "Fechar"
                        If (Tsp_Barra_Opcoes_Tsb_Fechar.Enabled = False) Then
                            Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                        Else
                            Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                        End If
                    ' Search is turned back on before focus moves. That way the LostFocus of the
                    ' control being left can run its lookup, for example when a typed or scanned
                    ' id is confirmed with Enter. Because wrap is False, the last tab stop keeps
                    ' the focus.
                    Case Windows.Forms.Keys.Enter   ' Manage entry of barcodes that include a scan code
                        ibln_control_search = True

                        e.SuppressKeyPress = True

                        ' Move to the next control even if it is in another group
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
                    Case Windows.Forms.Keys.F4

                    Case Windows.Forms.Keys.F5

                    Case Windows.Forms.Keys.F7
                End Select

                ibln_control_search = True
            End If
        End If
    End Sub

#End Region

#Region "Barra de Opções"

    ''' <summary>
    ''' Closing raises FormClosing and FormClosed, which notify the owner and dispose the form.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        Close()
    End Sub

    ''' <summary>
    ''' After the toolbar rule for Novo is applied, the button's own text decides the path. The text
    ''' is lower-cased and the '&amp;' accelerator removed before it is compared with CO_Rule_New.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text, True)

        ' When the text differs from the new-record rule, focus goes to the description, the layer
        ' id is reset and the condition grid is reloaded. When it matches, focus goes to Txt_Id so
        ' an id can be typed.
        If sender.Text.ToString().ToLower().Replace("&", "") <> CO_Rule_New Then
            If Txt_Descricao.Enabled = True Then
                Txt_Descricao.Focus()
            End If

            ' Setting "0" fires Txt_Id_Cnf_Layer's TextChanged. With search on,
            ' Load_Table_Fields_Layer then clears Dwg_Columns because the id is not above zero.
            Txt_Id_Cnf_Layer.Text = "0"
            Load_Cnf_Layer_Rules_Det()
        Else
            If Txt_Id.Enabled = True Then
                Txt_Id.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A non-numeric Txt_Id is saved with id 0. Save returns 1 on success, which applies the Salvar
    ''' toolbar rule, and 2 when the record exists but is deactivated. Any other result leaves the
    ''' form as it is.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        Dim iint_success As Integer = -1
        Dim idbl_Id As Double = IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)

        iint_success = Mod_Query.Save(Me, istr_Table_Name, idbl_Id, False, Nothing, Nothing, Nothing, Nothing, "", "", True)

        If iint_success = 1 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
        Else
            If iint_success = 2 Then
                ' The default button is No (Button2), so pressing Enter by accident does not
                ' reactivate the record. Reactivation uses the same table and id as the failed
                ' save.
                If MessageBox.Show("Este registro está desativado." + vbCrLf +
                                   "Deseja reativar este registro?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    If Mod_Query.Save_Reactivate({istr_Table_Name}, idbl_Id, "", "") = True Then
                        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        ' A non-numeric id becomes 0. The toolbar rule for Excluir is applied only when Exclude
        ' reports success.
        If Mod_Query.Exclude(Me, istr_Table_Name, IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0), "", "", True) = True Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves five toolbar buttons and tells them apart by a lower-cased fragment of
    ''' the button's Name, checked in order with the first match winning. A non-numeric id becomes 0
    ''' for next and 1 for previous. First and last pass 0 and rely on the navigation type alone.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                    Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, Tsp_Barra_Opcoes_Tsb_Primeiro.Click, Tsp_Barra_Opcoes_Tsb_Anterior.Click, Tsp_Barra_Opcoes_Tsb_Proximo.Click, Tsp_Barra_Opcoes_Tsb_Ultimo.Click
        Dim istr_button_name As String = sender.Name.ToString().ToLower()

        If istr_button_name.Contains(CO_Btn_Manager_Search) Then
            ' Opens the generic table search, limited by the owner's criterion when one was passed
            ' in.
            Clas_Pesquisa.Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_criterion_owner, "", Nothing, "", 0, False, False, False, "")
        ElseIf istr_button_name.Contains(CO_Btn_Manager_Next) Then
            Localizar(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0), CO_Navigate_Next)
        ElseIf istr_button_name.Contains(CO_Btn_Manager_Previous) Then
            Localizar(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1), CO_Navigate_Previous)
        ElseIf istr_button_name.Contains(CO_Btn_Manager_First) Then
            Localizar(0, CO_Navigate_First)
        ElseIf istr_button_name.Contains(CO_Btn_Manager_Last) Then
            Localizar(0, CO_Navigate_Last)
        End If

        istr_button_name = Nothing
    End Sub

#End Region

#Region "Barra de Sub-Opções"

    ''' <summary>
    ''' A condition can only be added under a saved header, meaning Txt_Id above zero. The header id
    ''' sent to Save_Det comes from Txt_Id_Cnf_Layer_Rules, which Dwg_Columns_Click copies from
    ''' Txt_Id, so a column must be clicked first.
    ''' </summary>
    Private Sub Tsp_Barra_Sub_Opcoes_Tsb_Incluir_Click(sender As System.Object, e As System.EventArgs) Handles Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Click
        Dim iint_success As Integer = -1

        ' Check if Txt_Id is a valid number greater than 0
        If IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0) > 0 Then
            ' Save_Det reads the condition values from the controls on Pnl_Cnf_Layer_Rules_Det. A
            ' result of 1 means the row was stored, and the grid is then reloaded to show it.
            iint_success = Mod_Query.Save_Det(Pnl_Cnf_Layer_Rules_Det, CO_Table_Cnf_Layer_Rules_Det, Txt_Id_Cnf_Layer_Rules.Text, Clas_Main.Integracao.BD_Falcon, False)

            ' If saving is successful, load Cnf_Layer_Rules_Det
            If iint_success = 1 Then
                Load_Cnf_Layer_Rules_Det()
            End If
        Else
            ' Display an error message if Txt_Id is not greater than 0
            MessageBox.Show("Você precisa primeiro salvar a definição da regra antes de incluir as regras!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected condition row, and only when it is the last visible row of the grid.
    ''' </summary>
    Private Sub Tsp_Barra_Sub_Opcoes_Tsb_Excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Click
        Dim idbl_id_cnf_layer_rules_det = 0.0
        Dim istr_sql_referential_integrity As String = String.Empty

        With Dwg_Cnf_Layer_Rules_Det
            ' Code for excluding a record
            If .SelectedRows.Count > 0 Then
                ' Only the last row of the grid can be removed, so conditions are deleted from the
                ' end backwards. The message turns plural when two or more rows follow. With rows
                ' 0 to 4, index 2 gives "existem outros registros posteriores" and index 3 gives
                ' the singular form. The last row is the last visible one: Mono's GetLastRow(None)
                ' gives -1.
                If .CurrentRow.Index < .Rows.GetLastRow(DataGridViewElementStates.Visible) Then
                    ' If the current row is not the last row, display an error message
                    MessageBox.Show("Você não pode excluir este registro, por que existe" &
                                    IIf(.CurrentRow.Index + 1 < .Rows.GetLastRow(DataGridViewElementStates.Visible), "m", "") & " outro" &
                                    IIf(.CurrentRow.Index + 1 < .Rows.GetLastRow(DataGridViewElementStates.Visible), "s", "") & " registro" &
                                    IIf(.CurrentRow.Index + 1 < .Rows.GetLastRow(DataGridViewElementStates.Visible), "s", "") & " posterior" &
                                    IIf(.CurrentRow.Index + 1 < .Rows.GetLastRow(DataGridViewElementStates.Visible), "es", "") &
                                    " a este!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' Verificação de integridade referencial
                    istr_sql_referential_integrity = Mod_Criterios.Get_Criterion_Sub_Table_Dependecy(Me, Mod_Head.Normalize_Table_Name(Dwg_Cnf_Layer_Rules_Det.Name.ToString()), False, True)

                    ' The id comes from the hidden "id" column of the first selected row;
                    ' Load_Cnf_Layer_Rules_Det hides it, but it stays readable.
                    idbl_id_cnf_layer_rules_det = .SelectedRows(0).Cells("id").Value

                    ' The grid is reloaded only after a successful delete, so a refused delete
                    ' leaves the visible rows untouched.
                    If Mod_Query.Exclude(Me, CO_Table_Cnf_Layer_Rules_Det, idbl_id_cnf_layer_rules_det, Clas_Main.Integracao.BD_Falcon, istr_sql_referential_integrity, False) = True Then
                        Load_Cnf_Layer_Rules_Det()
                    End If
                End If
            Else
                ' Display an info message if no rows are selected
                MessageBox.Show("Você precisa selecionar um registro na grade para conseguir excluir!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End With
    End Sub

#End Region

#Region "Barra de Operadores"

    ''' <summary>
    ''' Loads the values of the table referenced by the one selected column. The "id_" prefix is
    ''' removed from the column name to get the table, so "id_cnf_layer" gives "cnf_layer".
    ''' Dwg_Values is renamed "Dwg_" plus that table before loading, so its Name follows the table
    ''' last loaded. With zero or several rows selected, nothing happens.
    ''' </summary>
    Private Sub Tsp_Barra_Operadores_Tsb_Carregar_Click(sender As System.Object, e As System.EventArgs) Handles Tsp_Barra_Operadores_Tsb_Carregar.Click
        Dim istr_values_table As String = String.Empty
        Dim idgc_selected_rows As DataGridViewSelectedRowCollection = Dwg_Columns.SelectedRows

        If idgc_selected_rows.Count = 1 Then
            istr_values_table = idgc_selected_rows(0).Cells("column_name").Value.ToString().Replace("id_", "")
            Dwg_Values.Name = "Dwg_" + istr_values_table.Replace("`", "")

            ' The values are filtered by the generic active-record criterion and read through the
            ' integration database setting.
            Mod_DataGrid.Load_Sub_Tables_DataGridView(istr_values_table, {Dwg_Values}, Mod_Business_Rules.Get_Crietrion_Plot_Active_Generic(), Nothing, False, Nothing, Clas_Main.Integracao.BD_Falcon, False, Mod_Search_Setting.SS_Required, False)
        End If

        idgc_selected_rows = Nothing
    End Sub

    ''' <summary>
    ''' Each operator button writes its own caption into Txt_Operador, so the stored operator is
    ''' exactly the button text.
    ''' </summary>
    Private Sub Tsp_Barra_Operadores_Click(sender As System.Object, e As System.EventArgs) _
            Handles Tsp_Barra_Operadores_Tsb_Igual.Click, Tsp_Barra_Operadores_Tsb_Diferente.Click, Tsp_Barra_Operadores_Tsb_Maior_Igual.Click, Tsp_Barra_Operadores_Tsb_Menor_Igual.Click
        Txt_Operador.Text = sender.Text
    End Sub

#End Region

#Region "Localizar Sub-Tabelas"

    ''' <summary>
    ''' Public and shared with the layer id's F3 path, which reaches a search method by name with
    ''' the search button as sender.
    ''' </summary>
    Public Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Cnf_Layer.Click
        Search_Sub_Table_Click(Me, sender, "", "", "", False)
    End Sub

#End Region

#Region "Cadastro Sub-Tabelas"

    ''' <summary>
    ''' Finds the id text box that matches the button by swapping CO_Button_Registration for
    ''' CO_TextBox_Id in the button's Name; the last match found wins. Its numeric value, or 0, is
    ''' passed as the id to the registration form opened by Call_Form.
    ''' </summary>
    Private Sub Btn_Cadastro_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cadastro_Cnf_Layer.Click
        Dim nCls_Parameters_Forms As New Clas_Forms.Call_Forms
        Dim ctl_control_text_id As TextBox = Nothing

        For Each ctl_control_object As TextBox In Me.Controls.Find(sender.Name.ToString().Replace(CO_Button_Registration, CO_TextBox_Id), True)
            If TypeOf ctl_control_object Is TextBox Then
                ctl_control_text_id = ctl_control_object
            End If
        Next

        nCls_Parameters_Forms.Id = IIf(IsNumeric(ctl_control_text_id.Text), ctl_control_text_id.Text, 0)

        Mod_Forms.Call_Form(Me, sender, nCls_Parameters_Forms)
    End Sub

    ''' <summary>
    ''' The first, previous, next and last buttons for the layer share this handler. It collects the
    ''' controls tied to the sender's group by name and hands them to Navigate_Sub_Tables with an
    ''' empty field name, an empty table name and no form.
    ''' </summary>
    Private Sub Btn_Reg_Navega_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reg_Pri_Cnf_Layer.Click, Btn_Reg_Ant_Cnf_Layer.Click, Btn_Reg_Prox_Cnf_Layer.Click, Btn_Reg_Ult_Cnf_Layer.Click
        Dim nCtrl_Control_Sub_Tables = Get_Control_Fields_Sub_Tables(Me, sender.name, True, "", True, True, False, False, "")
        Dim istr_primary_field = ""
        Dim istr_table_name = ""
        Dim nFrm_Sub_Tables As Form = Nothing

        Navigate_Sub_Tables(sender, nCtrl_Control_Sub_Tables, istr_primary_field, istr_table_name, nFrm_Sub_Tables)
    End Sub

#End Region

#Region "Eventos de controle"

#Region "Eventos de controle - Associação"

    ''' <summary>
    ''' Runs only when search is on and the box is enabled and editable. An id above zero that
    ''' differs from the one recorded at GotFocus loads that record. For example, focus on "12",
    ''' type "15" and leave: Localizar(15) runs, while leaving "12" unchanged does nothing. A blank
    ''' box becomes "0".
    ''' </summary>
    Private Sub Txt_Id_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.LostFocus
        If ibln_control_search = True Then
            With sender
                If (Not .ReadOnly) And .Enabled Then
                    If (IIf(IsNumeric(.Text), .Text, 0) > 0) Then
                        If idbl_ctrl_ids <> .text Then
                            Localizar(.Text)
                        End If
                    Else
                        If .Text.ToString().Trim().Length = 0 Then
                            .Text = "0"
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Works like Txt_Id_LostFocus but for the layer id: a changed id above zero fills the related
    ''' layer fields through Search_Sub_Table_LostFocus. A blank box is not reset here.
    ''' </summary>
    Private Sub Txt_Id_Sub_Tabelas_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Txt_Id_Cnf_Layer.LostFocus
        If ibln_control_search = True Then
            With sender
                If (Not .ReadOnly) And .Enabled Then
                    If IIf(IsNumeric(.Text), .Text, 0) > 0 Then
                        If idbl_ctrl_ids <> .Text Then
                            Search_Sub_Table_LostFocus(Me, sender, Get_Control_Fields_Sub_Tables(Me, .name, True, "", True, True, False, False, ""), "", "")
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shared by both id boxes. It selects the text for overtyping and records the starting value
    ''' that the LostFocus handlers compare against.
    ''' </summary>
    Private Sub Txt_Id_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Txt_Id.GotFocus, Txt_Id_Cnf_Layer.GotFocus
        If ibln_control_search = True Then
            With sender
                If (Not .ReadOnly) And .Enabled Then
                    .SelectAll()
                    idbl_ctrl_ids = IIf(IsNumeric(.Text), .Text, 0)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Both id boxes pass every typed character through Integer_Only, which keeps their text
    ''' numeric for the IsNumeric checks elsewhere.
    ''' </summary>
    Private Sub Txt_Id_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Txt_Id.KeyPress, Txt_Id_Cnf_Layer.KeyPress
        Integer_Only(e.KeyChar)
    End Sub

    ''' <summary>
    ''' F3 in Txt_Id opens the record search by clicking the Localizar toolbar button, so that
    ''' button's handler does the work.
    ''' </summary>
    Private Sub Txt_Id_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown
        With sender
            If (Not .ReadOnly) And .Enabled Then
                If e.KeyCode = Windows.Forms.Keys.F3 Then
                    e.SuppressKeyPress = True

                    Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' F3 in the layer id finds the search button whose name matches the box, swapping
    ''' CO_TextBox_Id for CO_Button_Search. It then calls the method named by
    ''' CO_Method_Button_Search_Sub_Tables on this form, with that button as sender.
    ''' </summary>
    Private Sub Txt_Id_Sub_Tabelas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Cnf_Layer.KeyDown
        Dim nCtrl_Control_Sub_Tables As Button = Nothing

        With sender
            If (Not .ReadOnly) And .Enabled Then
                If e.KeyCode = Windows.Forms.Keys.F3 Then
                    e.SuppressKeyPress = True

                    For Each ctl_control_button As Button In Me.Controls.Find(.Name.ToString().Replace(CO_TextBox_Id, CO_Button_Search), True)
                        If TypeOf ctl_control_button Is Button Then
                            nCtrl_Control_Sub_Tables = ctl_control_button
                        End If
                    Next

                    CallByName(Me, CO_Method_Button_Search_Sub_Tables, CallType.Method, nCtrl_Control_Sub_Tables, e)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs even when search is off. An id above zero locks the layer so a saved or loaded rule
    ''' keeps its layer; text that is 0 or not numeric unlocks it.
    ''' </summary>
    Private Sub Txt_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id.TextChanged
        With sender
            .Update()

            Turn_On_Off_Sub_Tables(IIf(IsNumeric(.Text), .Text, 0) > 0)
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the column grid whenever the layer id changes while search is on. Localizar turns
    ''' search off and calls Load_Table_Fields_Layer itself instead.
    ''' </summary>
    Private Sub Txt_Id_Sub_Tabelas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Id_Cnf_Layer.TextChanged
        If ibln_control_search = True Then
            With sender
                .Update()

                Load_Table_Fields_Layer()
            End With
        End If
    End Sub

    Private Sub Other_Fields_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Txt_Descricao.GotFocus
        If ibln_control_search = True Then
            sender.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' On leaving, the description is normalised with Get_First_ToUpper before any save reads it.
    ''' </summary>
    Private Sub Other_Fields_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Txt_Descricao.LostFocus
        If ibln_control_search = True Then
            With sender
                .Text = Mod_Head.Get_First_ToUpper(.Text.ToString(), False)
            End With
        End If
    End Sub

#End Region

#Region "Turn On Off Sub-Tables"

    ''' <summary>
    ''' Turn = True makes the layer id read-only and disables its search and navigation buttons;
    ''' False reverses both.
    ''' </summary>
    Private Sub Turn_On_Off_Sub_Tables(Turn As Boolean)
        Txt_Id_Cnf_Layer.ReadOnly = Turn
        Btn_Localiza_Cnf_Layer.Enabled = Not (Turn)
        Btn_Reg_Pri_Cnf_Layer.Enabled = Not (Turn)
        Btn_Reg_Ant_Cnf_Layer.Enabled = Not (Turn)
        Btn_Reg_Prox_Cnf_Layer.Enabled = Not (Turn)
        Btn_Reg_Ult_Cnf_Layer.Enabled = Not (Turn)
    End Sub

#End Region

#Region "Funções de Localizar"

    ''' <summary>
    ''' Public entry point for loading a header record by id or by navigation type. It searches the
    ''' view when one exists, otherwise the table, filtered by the owner criterion. A result of -1
    ''' skips every follow-up except the owner lock.
    ''' </summary>
    Public Sub Localizar(Id As Double, Optional ByVal Navigate_Type As String = "")
        Dim iint_success As Integer = -1

        ibln_control_search = False

        '------------------
        ' Localizar padrão
        '------------------
        iint_success = Mod_Query.Search(Me, ICtrl_Fields_Control_Search, IIf(istr_View_Name.Trim().Length() = 0,
                                                                             istr_Table_Name, istr_View_Name), Id,
                                        istr_criterion_owner, Navigate_Type, "", False)
        '----------------------------------------------
        ' Teste mais preciso para ver se fez a busca
        '---------------------------------------------
        If iint_success > -1 Then
            ' A result of 1 means a record was found. The new id is recorded so an immediate
            ' LostFocus does not search again, and then both grids are refreshed explicitly
            ' because their TextChanged path was muted.
            If iint_success = 1 Then
                idbl_ctrl_ids = IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)

                Load_Cnf_Layer_Rules_Det()
                Load_Table_Fields_Layer()
            Else
                ' A result of 0 means nothing was found; the id is reset to 0 and focus returned
                ' to Txt_Id, but only when the box is usable.
                If iint_success = 0 Then
                    If Txt_Id.Enabled = True Then
                        Txt_Id.Text = 0
                        Txt_Id.Focus()
                    End If
                End If
            End If

            ' Runs for both found and not found, putting the toolbar in the Localizar state.
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        End If

        If istr_criterion_owner.Trim().Length() > 0 Then
            Txt_Id.Enabled = False
        End If

        ibln_control_search = True
    End Sub

    ''' <summary>
    ''' Public lookup for the layer sub-table by id, using the controls whose names match the
    ''' unquoted table name and broad navigation.
    ''' </summary>
    Public Sub Localizar_Sub_Tabelas(Id As Double, Table_Name As String)
        Mod_Query.Search_Sub_Table_Default(Id, Table_Name, Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, ""), "", CO_Navigate_Broad, "", "", Nothing)
    End Sub

#End Region

#Region "Carregar o cabeçalho"

    ''' <summary>
    ''' The grid's Name, normalised, serves both as the detail table name and as the key for its
    ''' dependency criterion, which limits rows to the current header. The loaded result must
    ''' contain the five columns hidden below.
    ''' </summary>
    Private Sub Load_Cnf_Layer_Rules_Det()
        Dim istr_where As String = String.Empty

#Region "Carregar a grade de Itens"
        istr_where = Mod_Criterios.Get_Criterion_Sub_Table_Dependecy(Me, Mod_Head.Normalize_Table_Name(Dwg_Cnf_Layer_Rules_Det.Name.ToString()), False, True)

        Mod_DataGrid.Load_Sub_Tables_DataGridView(Mod_Head.Normalize_Table_Name(Dwg_Cnf_Layer_Rules_Det.Name.ToString()), {Dwg_Cnf_Layer_Rules_Det}, istr_where, "", False, Nothing, "", False, -1, False)
        With Dwg_Cnf_Layer_Rules_Det
            With .Columns
                ' Tornar invisível 
                .Item("id").Visible = False
                .Item("id_cnf_layer_rules").Visible = False
                .Item("ds_cnf_layer_rules").Visible = False
                .Item("dt_cadastro").Visible = False
                .Item("ds_usuario").Visible = False
            End With

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        End With
#End Region
    End Sub

#End Region

#Region "Carregar as tabelas"

    ''' <summary>
    ''' Rebuilds the column picker for the chosen layer. With a layer id above zero it reads the
    ''' layer's table_layer field and prefers a vw_ view of it when one exists. For example, id 3
    ''' gives the criterion "`id` = 3", and a table "abc" leads to checking "`vw_abc`". An id of 0
    ''' or non-numeric text clears the grid, and any error is shown instead of being thrown.
    ''' </summary>
    Private Sub Load_Table_Fields_Layer()
        ' Variável para armazenar o nome da tabela
        Dim istr_table_layer As String = String.Empty
        ' Variável para armazenar o nome da view da tabela
        Dim istr_view_layer As String = String.Empty

        Try
            ' Verificação do not is null
            If IIf(IsNumeric(Txt_Id_Cnf_Layer.Text), Txt_Id_Cnf_Layer.Text, 0) > 0 Then
                ' Obter o nome da nova tabela para construção das colunas
                istr_table_layer = Mod_Hand.Get_Value_Field_Table("`table_layer`", CO_Table_Cnf_Layer, "`id` = " & CDbl(Txt_Id_Cnf_Layer.Text), "", Clas_Main.Integracao.BD_Falcon, False, True)

                ' Verificar se existe uma view para a tabela
                istr_view_layer = "`vw_" + istr_table_layer.Replace("`", "") + "`"

                If Mod_Structure_Table.Valid_Table_Exists(istr_view_layer, "") = False Then
                    istr_view_layer = String.Empty
                End If

                ' Inicializar a DataGridView Dwg_Columns
                Initialize_Dwg_Columns(IIf(istr_view_layer.Trim().Length() > 0, istr_view_layer, istr_table_layer))
            Else
                With Dwg_Columns
                    ' Limpar as linhas
                    If .RowCount > 0 Then
                        .RowCount = 1
                    End If
                    .Rows.Clear()

                    ' Limpar as colunas
                    .Columns.Clear()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an unbound two-column grid from the table's column names that contain "id_". A column
    ''' gets a row only when removing "id_" leaves the name of an existing table. For example,
    ''' "id_cnf_layer" is listed if table cnf_layer exists and skipped otherwise.
    ''' </summary>
    Private Sub Initialize_Dwg_Columns(Table_Name As String)
        ' Obter os nomes das colunas com o prefixo "id_"
        Dim iarr_column_name() As String = Mod_Structure_Table.Get_Columns_Name_In_Column_Name(Table_Name, "id_", False, Clas_Main.Integracao.BD_Falcon)

        With Dwg_Columns
            ' Limpar as linhas
            If .RowCount > 0 Then
                .RowCount = 1
            End If
            .Rows.Clear()

            ' Limpar as colunas
            .Columns.Clear()

            ' Número de colunas
            .ColumnCount = 2

            ' Configurar colunas
            .Columns(0).Name = "column_name"
            .Columns(0).HeaderText = "Coluna"
            .Columns(0).ValueType = GetType(String)
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(1).Name = "column_comment"
            .Columns(1).HeaderText = "Tabela"
            .Columns(1).ValueType = GetType(String)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' Preencher linhas
            For Each str_column_name In iarr_column_name
                If str_column_name.Trim().Length() > 0 Then
                    If Mod_Structure_Table.Valid_Table_Exists(str_column_name.Replace("id_", ""), Clas_Main.Integracao.BD_Falcon) = True Then
                        ' Adicionar linha com o valor padrão
                        .Rows.Add(New String() {CStr(0)})

                        ' Configurar valor da coluna "column_name" nas linhas recém-adicionadas
                        .Rows(.NewRowIndex - 1).Cells("column_name").Value = str_column_name

                        ' Configurar valor da coluna "column_comment" nas linhas recém-adicionadas
                        .Rows(.NewRowIndex - 1).Cells("column_comment").Value = Mod_Head.Normalize_Table_Comment_Cadastre(Mod_Structure_Table.Get_Table_Comment(str_column_name.Replace("id_", ""), Clas_Main.Integracao.BD_Falcon))
                    End If
                End If
            Next

            ' Ajuste
            .Columns("column_name").Visible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
            .Update()
        End With
    End Sub

#End Region

#Region "Células dos campoos da grades"

    ''' <summary>
    ''' Choosing exactly one column copies the header id and description, the column name, and "="
    ''' from the Igual button into the condition fields. Incluir then saves these values.
    ''' </summary>
    Private Sub Dwg_Columns_Click(sender As System.Object, e As System.EventArgs) Handles Dwg_Columns.Click
        With sender.SelectedRows
            If .Count = 1 Then
                Txt_Id_Cnf_Layer_Rules.Text = Txt_Id.Text
                Txt_Id_Cnf_Layer_Rules.Update()

                Txt_Ds_Cnf_Layer_Rules.Text = Txt_Descricao.Text
                Txt_Ds_Cnf_Layer_Rules.Update()

                Txt_Column_Name.Text = .Item(0).Cells("column_name").Value
                Txt_Column_Name.Update()

                Txt_Operador.Text = Tsp_Barra_Operadores_Tsb_Igual.Text
                Txt_Operador.Update()
            End If
        End With
    End Sub

    ''' <summary>
    ''' A double-click loads the referenced values, just like the Carregar button.
    ''' </summary>
    Private Sub Dwg_Columns_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Dwg_Columns.DoubleClick
        Tsp_Barra_Operadores_Tsb_Carregar.PerformClick()
    End Sub

    ''' <summary>
    ''' Choosing one value row stores its "id" as the condition's value id, so the loaded values
    ''' grid must have an "id" column.
    ''' </summary>
    Private Sub Dwg_Values_Click(sender As System.Object, e As System.EventArgs) Handles Dwg_Values.Click
        With sender.SelectedRows
            If .Count = 1 Then
                Txt_Id_Column_Name.Text = .Item(0).Cells("id").Value
                Txt_Id_Column_Name.Update()
            End If
        End With
    End Sub

#End Region

#End Region

End Class
