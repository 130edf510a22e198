' Drives a layer configuration form whose table name comes from the form's own Name, with a "vw_"
' view used instead when it exists. The constructor works out the table and view names, keeps the
' caller's parameters, and builds the lookup control array before returning. Load applies the
' user's viewer settings to the map control, fills the combo boxes and sets the toolbar according
' to whether an external criterion was passed. Closing may call a method on the owner by name, and
' KeyUp maps Ctrl shortcuts to the navigation buttons.
Imports Falcon_Dic.Clas_Mensagens
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Clas_Forms
Imports Falcon_Dic
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main

Partial Public Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

#Region "Class Members Variables Form"
    Private idbl_ctrl_ids As Double = 0                                        ' Controle de change id
    ''' <summary>
    ''' Empty means no external criterion; the constructor turns a Nothing criterion into an empty
    ''' string so the Trim in Load never runs on Nothing.
    ''' </summary>
    Private istr_criterion_owner As String = String.Empty                      ' Criterio para carregar tabela externo
    ''' <summary>
    ''' Load sets this False on entry and True on exit, so it is False only while Load is filling
    ''' the controls.
    ''' </summary>
    Private ibln_control_search As Boolean = True                              ' Controle para desbloquear localizar
    Private istr_Table_Name As String = String.Empty                           ' Nome da tabela
    ''' <summary>
    ''' Left empty when the view does not exist, and Initialize_Controls then falls back to the
    ''' table name.
    ''' </summary>
    Private istr_View_Name As String = String.Empty                            ' Nome da view
    Private istr_table_layer As String = String.Empty                          ' Tabela de layers usada
    Private istr_view_layer As String = String.Empty                           ' View de layers usada
    ''' <summary>
    ''' Filled once by Initialize_Controls on the worker thread that New waits for.
    ''' </summary>
    Private ICtrl_Fields_Control_Search() As System.Windows.Forms.Control
    Private icls_Parameters_Forms As Falcon_Dic.Clas_Forms.Call_Forms
#End Region

#Region "Class Init"
    ''' <summary>
    ''' Example: if Normalize_Table_Name returns abc, the table is `abc` and the view is `vw_abc`;
    ''' the backticks are stripped before the prefix is added so the view name does not become
    ''' vw_`abc`.
    ''' </summary>
    Public Sub New(Optional Parameters_Forms As Call_Forms = Nothing)

        'Necessario Para inicializar o componente 
        Me.InitializeComponent()

        ' Nome da table 
        istr_Table_Name = "`" & Normalize_Table_Name(Me.Name.ToString) & "`"

        ' Montar a view da tabela, e definir como default 
        istr_View_Name = "`" & "vw_" & istr_Table_Name.Replace("`", "") & "`"

        ' Verificar se existe a view 
        If Valid_Table_Exists(istr_View_Name, "") = False Then
            istr_View_Name = String.Empty
        End If

        ' Parametros para o form 
        If Not (IsNothing(Parameters_Forms)) Then
            icls_Parameters_Forms = Parameters_Forms

            ' Criterio externo 
            istr_criterion_owner = IIf(IsNothing(Parameters_Forms.Criterion_Owner), "", Parameters_Forms.Criterion_Owner)
        End If

        ' Inicializar os controles 
        Dim Ts As Threading.Thread = New Threading.Thread(AddressOf Initialize_Controls)
        ' The lookup controls are built on a worker thread, and New waits for it, so
        ' ICtrl_Fields_Control_Search is set before Load and no control is walked while the UI
        ' thread runs.
        Ts.IsBackground = True
        Ts.Start()
        Ts.Join()
    End Sub
#End Region

#Region "Class Initialize Controls e Load form "
    ''' <summary>
    ''' Lookup fields come from the view when there is one and from the table otherwise, both
    ''' without backticks, while the decimal masks always use the backticked table name.
    ''' </summary>
    Private Sub Initialize_Controls()
        ' Instancia os Controles para localizar 
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")), 0, "", False)

        ' Setar mascara de numeros 
        Set_Format_Field_Decimal(Me, istr_Table_Name)
    End Sub

    ''' <summary>
    ''' With no User_Table the viewer keeps its designer settings.
    ''' </summary>
    Private Sub Initialize_Tgvw_Plotagem()
        If Not (IsNothing(User_Table)) Then
            With Tgvw_Plotagem
                ' Viewport colors 
                .BackColor = System.Drawing.Color.FromName(User_Table.Vd_backcolor)

                ' Viewport font 
                .Font = Get_Font(User_Table.Vd_font_name, 9.0F, 0, 0, 0, 0)

                ' Selection colors/width/transparency 
                .SelectionColor = Get_DrawingColor(User_Table.Vd_selectioncolor)
                ' Outline-only selection is on only when the stored value is exactly 1, so 0 or 2
                ' both give a filled selection.
                .SelectionOutlineOnly = (User_Table.Vd_selectionoutlineonly = 1)
                .SelectionTransparency = User_Table.Vd_seleciontransparency
                .SelectionWidth = User_Table.Vd_selectionwidth

                'Refresh viewer object 
                .InvalidateWholeMap()
            End With
        End If
    End Sub

    Private Sub Initialize_ComboBox()
        Load_Color_In_ComboBox(Cbx_Ln_Color, False)
        Load_Color_In_ComboBox(Cbx_Ln_OutlineColor, False)
        Load_Color_In_ComboBox(Cbx_Lb_FontColor, False)
        Load_Color_In_ComboBox(Cbx_Lb_OutlineColor, False)
        Load_Color_In_ComboBox(Cbx_Lb_Color, False)
        Load_Color_In_ComboBox(Cbx_Mk_Color, False)
        Load_Color_In_ComboBox(Cbx_Mk_OutlineColor, False)

        ' These lists must be loaded before any FindStringExact lookup against them, or the lookup
        ' returns -1 and no item is selected.
        Load_Tgis_PenStyle_In_ComboBox(Cbx_Ln_Style)
        Load_Tgis_BrushStyle_In_ComboBox(Cbx_Ln_Pattern)
        Load_Tgis_BrushStyle_In_ComboBox(Cbx_Ln_OutlinePattern)
        Load_Tgis_PenStyle_In_ComboBox(Cbx_Ln_OutlineStyle)
        Load_Tgis_LabelPosition_In_ComboBox(Cbx_Lb_Position)
        Load_Tgis_LabelAlignment_In_ComboBox(Cbx_Lb_Alignment)
        Load_Tgis_PenStyle_In_ComboBox(Cbx_Lb_OutlineStyle)
        Load_FontFamily_In_ComboBox(Cbx_Lb_Font_Name)
    End Sub

    ''' <summary>
    ''' Writes fixed starting values into the editors; each combo is chosen by its exact item text,
    ''' so a text missing from the loaded list leaves that combo with no selection.
    ''' </summary>
    Private Sub Initialize_Value_Default()
        Txt_MinScale.Text = "0"
        Txt_MaxScale.Text = "100"
        Txt_MinZoom.Text = "0"
        Txt_MaxZoom.Text = "100"

        Txt_Ln_Color.Text = "4294967295"
        Cbx_Ln_Style.SelectedIndex = Cbx_Ln_Style.FindStringExact("Solid")
        Cbx_Ln_Pattern.SelectedIndex = Cbx_Ln_Pattern.FindStringExact("Solid")

        Txt_Ln_OutlineColor.Text = "4294967295"
        Cbx_Ln_OutlineStyle.SelectedIndex = Cbx_Ln_OutlineStyle.FindStringExact("Solid")
        Cbx_Ln_OutlinePattern.SelectedIndex = Cbx_Ln_OutlinePattern.FindStringExact("Solid")

        ' The smart size and width defaults are negative values written as plain text.
        Txt_Ln_SmartSize.Text = "-1"
        Txt_Ln_Width.Text = "-2"

        Cbx_Lb_Font_Name.SelectedIndex = Cbx_Lb_Font_Name.FindStringExact("Courier New")
        Txt_Lb_FontColor.Text = "4294967295"
        Txt_Lb_Font_Size.Text = "12"
        Chk_Lb_Allocator.Checked = True
        Chk_Lb_Visible.Checked = True

        Txt_Lb_OutlineColor.Text = "4294967295"
        Cbx_Lb_OutlineStyle.SelectedIndex = Cbx_Lb_OutlineStyle.FindStringExact("Clear")

        Cbx_Lb_Position.SelectedIndex = Cbx_Lb_Position.FindStringExact("MiddleCenter")

        Cbx_Lb_Alignment.SelectedIndex = Cbx_Lb_Alignment.FindStringExact("Center")

        Txt_Lb_Color.Text = "4294967295"

        Txt_Mk_OutLineWidth.Text = "1"
        Txt_Mk_Size.Text = "100"
        Chk_Visible.Checked = True
        Txt_Mk_Color.Text = "4294967295"
        Txt_Mk_OutlineColor.Text = "4294967295"

        Cbx_Colors_Set_SelectIndex()

        ' Number formatting is applied only to the four scale and zoom boxes, after their text has
        ' been set.
        Format_Number_Tag(Txt_MinScale)
        Format_Number_Tag(Txt_MaxScale)
        Format_Number_Tag(Txt_MinZoom)
        Format_Number_Tag(Txt_MaxZoom)
    End Sub

    Private Sub Frm_Cadastro_Cnf_Layer_Dsh_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Flag para liberar consultas 
        ibln_control_search = False

        ' Verifica se o pai é Falcon_Dic.Forms_List, então posiciona formulario no centro dele 
        If Not IsNothing(Owner) Then
            Me.Icon = Owner.Icon
            ' Only an owner whose Name contains CO_Form_List_Prefix causes recentering, and the
            ' form is then moved 30 pixels lower.
            If Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Owner)
                Me.Top = Me.Top + 30
            End If
        End If

        ' Mensagem para usuario -> Aguarde,.... 
        Dim Frm_Aguarde As Frm_Aguarde = New Frm_Aguarde("Aguarde, carregando ambiente,....")
        ' The wait form is owned by this form and closed once the viewer and combo boxes are
        ' ready.
        Frm_Aguarde.Show(Me)

        ' Pega a configuração do layer e exibe na Tgvw_Plotagem 
        Initialize_Tgvw_Plotagem()

        Initialize_ComboBox()

        ' Fechar Mensagem de aguarde 
        If Not IsNothing(Frm_Aguarde) Then Frm_Aguarde.Close()

        ' Bloquear opções da barra de menu se tiver criterio externo 
        If istr_criterion_owner.Trim.Length = 0 Then

            ' Desabilita excluir pois sempre existira um registro 
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        Else
            Txt_Id.Enabled = False
        End If

        ' Flag para liberar consultas 
        ibln_control_search = True

    End Sub

    ''' <summary>
    ''' Runs after FormClosing; it brings the owner forward and then disposes this form.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Dsh_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Ativar o Owner 
        If Not IsNothing(Me.Owner) Then Me.Owner.BringToFront()

        ' Encerrar o obj 
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The callback needs an owner, parameters and a non-blank method name. Example: a name of X
    ''' makes a late-bound call to Owner.X with this form as the argument, before the form is
    ''' closed.
    ''' </summary>
    Private Sub Frm_Cadastro_Cnf_Layer_Dsh_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Verificar Se tem method_exclude_form_list
        If Not IsNothing(Me.Owner) AndAlso Not IsNothing(icls_Parameters_Forms) AndAlso IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List).Trim.Length > 0 Then

            ' Executar method_exclude_form_list
            CallByName(Owner, IIf(IsNothing(icls_Parameters_Forms.Method_Exclude_Form_List), "", icls_Parameters_Forms.Method_Exclude_Form_List), CallType.Method, Me)
        End If
    End Sub
#End Region

#Region "Class Form Shortcut"

    Private Sub Frm_Cadastro_Cnf_Layer_Dsh_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        ' Vincular Ao Telcado o botões - Paginação 
        If e.Control Then
            ' Only Ctrl on its own counts. Up goes to the first record, Left to the previous,
            ' Right to the next and Down to the last, and F3 also needs the find button to be
            ' visible.
            If Not e.Alt AndAlso
               Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.Up
                        ' The key press is suppressed even when the target button is disabled and
                        ' no click happens.
                        e.SuppressKeyPress = True
                        If Tsp_Barra_Opcoes_Tsb_Primeiro.Enabled Then Tsp_Barra_Opcoes_Tsb_Primeiro.PerformClick()

                    Case Keys.Left
                        e.SuppressKeyPress = True
                        If Tsp_Barra_Opcoes_Tsb_Anterior.Enabled Then Tsp_Barra_Opcoes_Tsb_Anterior.PerformClick()

                    Case Keys.Right
                        e.SuppressKeyPress = True
                        If Tsp_Barra_Opcoes_Tsb_Proximo.Enabled Then Tsp_Barra_Opcoes_Tsb_Proximo.PerformClick()

                    Case Keys.Down
                        e.SuppressKeyPress = True
                        If Tsp_Barra_Opcoes_Tsb_Ultimo.Enabled Then Tsp_Barra_Opcoes_Tsb_Ultimo.PerformClick()

                    Case Keys.F3
                        e.SuppressKeyPress = True
                        If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                End Select
            End If
        End If

        ' Mostrar ajuda de tooltip
        Lbl_Info.Text = Ttp_TextoAjuda.GetToolTip(Me.ActiveControl)
        ' Runs on every key release, with or without modifiers, so the help label follows the
        ' focused control; Refresh repaints it at once.
        Lbl_Info.Refresh()

    End Sub
#End Region

End Class
