Partial Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Padrao = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Localizar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Anterior = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Proximo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Chk_Ativo = New System.Windows.Forms.CheckBox()
        Me.Lbl_Cnf_Layer = New System.Windows.Forms.Label()
        Me.Txt_Id_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ult_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Lbl_Cnf_Layer_Rules = New System.Windows.Forms.Label()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Txt_Id_Cnf_Layer_Rules = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Cnf_Layer_Rules = New System.Windows.Forms.TextBox()
        Me.Btn_Cadastro_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Btn_Localiza_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ult_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Cnf_Layer_Rules = New System.Windows.Forms.Button()
        Me.Gbx_Cnf_Layer_Dsh_Format = New System.Windows.Forms.GroupBox()
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension = New System.Windows.Forms.GroupBox()
        Me.Lbl_Ln_Width = New System.Windows.Forms.Label()
        Me.Txt_Ln_SmartSize = New System.Windows.Forms.TextBox()
        Me.Txt_Ln_Width = New System.Windows.Forms.TextBox()
        Me.Lbl_Ln_SmartSize = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Dsh_Format_Line = New System.Windows.Forms.GroupBox()
        Me.Cbx_Ln_Color = New System.Windows.Forms.ComboBox()
        Me.Lbl_Ln_Color = New System.Windows.Forms.Label()
        Me.Cbx_Ln_Style = New System.Windows.Forms.ComboBox()
        Me.Lbl_Ln_Style = New System.Windows.Forms.Label()
        Me.Lbl_Ln_Pattern = New System.Windows.Forms.Label()
        Me.Cbx_Ln_Pattern = New System.Windows.Forms.ComboBox()
        Me.Txt_Ln_Color = New System.Windows.Forms.TextBox()
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine = New System.Windows.Forms.GroupBox()
        Me.Cbx_Ln_OutlineColor = New System.Windows.Forms.ComboBox()
        Me.Lbl_Ln_OutlineStyle = New System.Windows.Forms.Label()
        Me.Lbl_Ln_OutlineColor = New System.Windows.Forms.Label()
        Me.Cbx_Ln_OutlineStyle = New System.Windows.Forms.ComboBox()
        Me.Cbx_Ln_OutlinePattern = New System.Windows.Forms.ComboBox()
        Me.Lbl_Ln_OutlinePattern = New System.Windows.Forms.Label()
        Me.Txt_Ln_OutlineColor = New System.Windows.Forms.TextBox()
        Me.Gbx_Cnf_Layer_Dsh_Zoom = New System.Windows.Forms.GroupBox()
        Me.Txt_MaxZoom = New System.Windows.Forms.TextBox()
        Me.Txt_MinZoom = New System.Windows.Forms.TextBox()
        Me.Lbl_MaxZoom = New System.Windows.Forms.Label()
        Me.Lbl_MinZoom = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Dsh_Scale = New System.Windows.Forms.GroupBox()
        Me.Txt_MaxScale = New System.Windows.Forms.TextBox()
        Me.Lbl_MaxScale = New System.Windows.Forms.Label()
        Me.Txt_MinScale = New System.Windows.Forms.TextBox()
        Me.Lbl_MinScale = New System.Windows.Forms.Label()
        Me.Pnl_Plotagem = New System.Windows.Forms.Panel()
        Me.Tgvw_Plotagem = New TatukGIS.NDK.WinForms.TGIS_ViewerWnd()
        Me.Gbx_Cnf_Layer_Dsh_Label = New System.Windows.Forms.GroupBox()
        Me.Gbx_Cnf_Layer_Dsh_Label_Text = New System.Windows.Forms.GroupBox()
        Me.Cbx_Lb_Color = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lb_Field = New System.Windows.Forms.Label()
        Me.Lbl_Lb_Color = New System.Windows.Forms.Label()
        Me.Cbx_Lb_Field = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lb_Position = New System.Windows.Forms.Label()
        Me.Txt_Lb_Color = New System.Windows.Forms.TextBox()
        Me.Cbx_Lb_Position = New System.Windows.Forms.ComboBox()
        Me.Cbx_Lb_Alignment = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lb_Alignment = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine = New System.Windows.Forms.GroupBox()
        Me.Cbx_Lb_OutlineColor = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lb_OutlineColor = New System.Windows.Forms.Label()
        Me.Lbl_Lb_OutlineStyle = New System.Windows.Forms.Label()
        Me.Cbx_Lb_OutlineStyle = New System.Windows.Forms.ComboBox()
        Me.Txt_Lb_OutlineColor = New System.Windows.Forms.TextBox()
        Me.Gbx_Cnf_Layer_Dsh_Label_Font = New System.Windows.Forms.GroupBox()
        Me.Chk_Lb_Visible = New System.Windows.Forms.CheckBox()
        Me.Chk_Lb_Allocator = New System.Windows.Forms.CheckBox()
        Me.Cbx_Lb_Font_Name = New System.Windows.Forms.ComboBox()
        Me.Cbx_Lb_FontColor = New System.Windows.Forms.ComboBox()
        Me.Lbl_Lb_FontColor = New System.Windows.Forms.Label()
        Me.Lbl_LbFont_Name = New System.Windows.Forms.Label()
        Me.Lbl_Lb_Font_Size = New System.Windows.Forms.Label()
        Me.Txt_Lb_Font_Size = New System.Windows.Forms.TextBox()
        Me.Txt_Lb_FontColor = New System.Windows.Forms.TextBox()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk_Visible = New System.Windows.Forms.CheckBox()
        Me.Txt_Mk_Size = New System.Windows.Forms.TextBox()
        Me.Txt_Mk_OutLineWidth = New System.Windows.Forms.TextBox()
        Me.Cbx_Mk_Color = New System.Windows.Forms.ComboBox()
        Me.Cbx_Mk_OutlineColor = New System.Windows.Forms.ComboBox()
        Me.Gbx_Cnf_Layer_Dsh_Simbology = New System.Windows.Forms.GroupBox()
        Me.Lbl_Mk_OutlineColor = New System.Windows.Forms.Label()
        Me.Txt_Mk_OutlineColor = New System.Windows.Forms.TextBox()
        Me.Lbl_Mk_Color = New System.Windows.Forms.Label()
        Me.Txt_Mk_Color = New System.Windows.Forms.TextBox()
        Me.Lbl_Mk_Size = New System.Windows.Forms.Label()
        Me.Lbl_Mk_OutLineWidth = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Dsh_Params = New System.Windows.Forms.GroupBox()
        Me.Lbl_Info = New System.Windows.Forms.Label()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Zoom.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Scale.SuspendLayout()
        Me.Pnl_Plotagem.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Simbology.SuspendLayout()
        Me.Gbx_Cnf_Layer_Dsh_Params.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tss_Separator4, Me.Tsp_Barra_Opcoes_Tsb_Padrao, Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Localizar, Me.Tsp_Barra_Opcoes_Tss_Separator3, Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior, Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(928, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ToolTipText = "Fechar (Alt + F ou ESC)"
        '
        'Tsp_Barra_Opcoes_Tss_Separator4
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Name = "Tsp_Barra_Opcoes_Tss_Separator4"
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Size = New System.Drawing.Size(6, 54)
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Visible = False
        '
        'Tsp_Barra_Opcoes_Tsb_Padrao
        '
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Image = My.Resources.Resources.start32x32
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Name = "Tsp_Barra_Opcoes_Tsb_Padrao"
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Size = New System.Drawing.Size(48, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Text = "Padrão"
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.ToolTipText = "Padrão  (Alt + P ou F10)"
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Visible = False
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ToolTipText = "Novo (Alt + N ou F2)"
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ToolTipText = "Salvar (Alt + S ou F6)"
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Enabled = False
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Text = "&Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ToolTipText = "Excluir (Alt + E ou F8)"
        '
        'Tsp_Barra_Opcoes_Tss_Separator2
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Name = "Tsp_Barra_Opcoes_Tss_Separator2"
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Localizar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Image = My.Resources.Resources.search
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Name = "Tsp_Barra_Opcoes_Tsb_Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Text = "&Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ToolTipText = "Localizar (Alt + L ou F3)"
        '
        'Tsp_Barra_Opcoes_Tss_Separator3
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Name = "Tsp_Barra_Opcoes_Tss_Separator3"
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Primeiro
        '
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Image = My.Resources.Resources.seta_primeiro32x32
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Name = "Tsp_Barra_Opcoes_Tsb_Primeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Text = "P&rimeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ToolTipText = "Primeiro (CTRL + Seta Cima)"
        '
        'Tsp_Barra_Opcoes_Tsb_Anterior
        '
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Image = My.Resources.Resources.seta_anterior32x32
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Name = "Tsp_Barra_Opcoes_Tsb_Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Text = "&Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ToolTipText = "Anterior (CTRL + Seta Esqueda)"
        '
        'Tsp_Barra_Opcoes_Tsb_Proximo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Image = My.Resources.Resources.seta_proximo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Name = "Tsp_Barra_Opcoes_Tsb_Proximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Text = "Pró&ximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ToolTipText = "Próximo (CTRL + Seta Direita)"
        '
        'Tsp_Barra_Opcoes_Tsb_Ultimo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Image = My.Resources.Resources.seta_ultimo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Name = "Tsp_Barra_Opcoes_Tsb_Ultimo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Text = "Úl&timo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ToolTipText = "Último (CTRL + Seta Baixo)"
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 602)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(928, 22)
        Me.Sts_Barra_Situacao.TabIndex = 7
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'Sts_Barra_Situacao_Tssl_Data_Cadastro
        '
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Name = "Sts_Barra_Situacao_Tssl_Data_Cadastro"
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Size = New System.Drawing.Size(140, 17)
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Text = "Cadastrado em:__/__/____"
        '
        'Sts_Barra_Situacao_Tssl_Ultima_Movimentacao
        '
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Name = "Sts_Barra_Situacao_Tssl_Ultima_Movimentacao"
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Size = New System.Drawing.Size(128, 17)
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Text = "Última Movimentação:"
        '
        'Sts_Barra_Situacao_Tssl_Usuario_Data
        '
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Name = "Sts_Barra_Situacao_Tssl_Usuario_Data"
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Size = New System.Drawing.Size(0, 17)
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Chk_Ativo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Cnf_Layer)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Cnf_Layer_Rules)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Cnf_Layer_Rules)
        Me.Gbx_Dados.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(908, 101)
        Me.Gbx_Dados.TabIndex = 1
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Dados"
        '
        'Chk_Ativo
        '
        Me.Chk_Ativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Ativo.AutoSize = True
        Me.Chk_Ativo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Ativo.Checked = True
        Me.Chk_Ativo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Ativo.Enabled = False
        Me.Chk_Ativo.Location = New System.Drawing.Point(845, 15)
        Me.Chk_Ativo.Name = "Chk_Ativo"
        Me.Chk_Ativo.Size = New System.Drawing.Size(57, 19)
        Me.Chk_Ativo.TabIndex = 2
        Me.Chk_Ativo.TabStop = False
        Me.Chk_Ativo.Text = "Ativo:"
        Me.Chk_Ativo.UseVisualStyleBackColor = True
        '
        'Lbl_Cnf_Layer
        '
        Me.Lbl_Cnf_Layer.AutoSize = True
        Me.Lbl_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cnf_Layer.Location = New System.Drawing.Point(9, 46)
        Me.Lbl_Cnf_Layer.Name = "Lbl_Cnf_Layer"
        Me.Lbl_Cnf_Layer.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Cnf_Layer.TabIndex = 3
        Me.Lbl_Cnf_Layer.Text = "Camada:"
        Me.Lbl_Cnf_Layer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Cnf_Layer
        '
        Me.Txt_Id_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnf_Layer.Location = New System.Drawing.Point(76, 42)
        Me.Txt_Id_Cnf_Layer.MaxLength = 20
        Me.Txt_Id_Cnf_Layer.Name = "Txt_Id_Cnf_Layer"
        Me.Txt_Id_Cnf_Layer.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Cnf_Layer.TabIndex = 4
        Me.Txt_Id_Cnf_Layer.Text = "0"
        Me.Txt_Id_Cnf_Layer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Id_Cnf_Layer, "Código da camada")
        '
        'Txt_Ds_Cnf_Layer
        '
        Me.Txt_Ds_Cnf_Layer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Cnf_Layer.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Cnf_Layer.Location = New System.Drawing.Point(352, 42)
        Me.Txt_Ds_Cnf_Layer.MaxLength = 255
        Me.Txt_Ds_Cnf_Layer.Name = "Txt_Ds_Cnf_Layer"
        Me.Txt_Ds_Cnf_Layer.ReadOnly = True
        Me.Txt_Ds_Cnf_Layer.Size = New System.Drawing.Size(550, 23)
        Me.Txt_Ds_Cnf_Layer.TabIndex = 11
        Me.Txt_Ds_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Ds_Cnf_Layer, "Descrição da camada")
        '
        'Btn_Localiza_Cnf_Layer
        '
        Me.Btn_Localiza_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Cnf_Layer.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Cnf_Layer.Location = New System.Drawing.Point(210, 42)
        Me.Btn_Localiza_Cnf_Layer.Name = "Btn_Localiza_Cnf_Layer"
        Me.Btn_Localiza_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Cnf_Layer.TabIndex = 5
        Me.Btn_Localiza_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Cnf_Layer, "Localiza")
        Me.Btn_Localiza_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Cnf_Layer
        '
        Me.Btn_Reg_Pri_Cnf_Layer.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Cnf_Layer.Location = New System.Drawing.Point(233, 42)
        Me.Btn_Reg_Pri_Cnf_Layer.Name = "Btn_Reg_Pri_Cnf_Layer"
        Me.Btn_Reg_Pri_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Cnf_Layer.TabIndex = 6
        Me.Btn_Reg_Pri_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Cnf_Layer, "Primeiro Registro")
        Me.Btn_Reg_Pri_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Cnf_Layer
        '
        Me.Btn_Reg_Ant_Cnf_Layer.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Cnf_Layer.Location = New System.Drawing.Point(256, 42)
        Me.Btn_Reg_Ant_Cnf_Layer.Name = "Btn_Reg_Ant_Cnf_Layer"
        Me.Btn_Reg_Ant_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Cnf_Layer.TabIndex = 7
        Me.Btn_Reg_Ant_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Cnf_Layer, "Registro Anterior")
        Me.Btn_Reg_Ant_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Cnf_Layer
        '
        Me.Btn_Reg_Prox_Cnf_Layer.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Cnf_Layer.Location = New System.Drawing.Point(279, 42)
        Me.Btn_Reg_Prox_Cnf_Layer.Name = "Btn_Reg_Prox_Cnf_Layer"
        Me.Btn_Reg_Prox_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Cnf_Layer.TabIndex = 8
        Me.Btn_Reg_Prox_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Cnf_Layer, "Próximo Registro")
        Me.Btn_Reg_Prox_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ult_Cnf_Layer
        '
        Me.Btn_Reg_Ult_Cnf_Layer.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Cnf_Layer.Location = New System.Drawing.Point(302, 42)
        Me.Btn_Reg_Ult_Cnf_Layer.Name = "Btn_Reg_Ult_Cnf_Layer"
        Me.Btn_Reg_Ult_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Cnf_Layer.TabIndex = 9
        Me.Btn_Reg_Ult_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Cnf_Layer, "Último Registro")
        Me.Btn_Reg_Ult_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Cnf_Layer
        '
        Me.Btn_Cadastro_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Cnf_Layer.Image = My.Resources.Resources.add16x16
        Me.Btn_Cadastro_Cnf_Layer.Location = New System.Drawing.Point(325, 42)
        Me.Btn_Cadastro_Cnf_Layer.Name = "Btn_Cadastro_Cnf_Layer"
        Me.Btn_Cadastro_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Cnf_Layer.TabIndex = 10
        Me.Btn_Cadastro_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Cnf_Layer, "Cadastro")
        Me.Btn_Cadastro_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Lbl_Cnf_Layer_Rules
        '
        Me.Lbl_Cnf_Layer_Rules.AutoSize = True
        Me.Lbl_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cnf_Layer_Rules.Location = New System.Drawing.Point(9, 75)
        Me.Lbl_Cnf_Layer_Rules.Name = "Lbl_Cnf_Layer_Rules"
        Me.Lbl_Cnf_Layer_Rules.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_Cnf_Layer_Rules.TabIndex = 12
        Me.Lbl_Cnf_Layer_Rules.Text = "Regra:"
        Me.Lbl_Cnf_Layer_Rules.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id
        '
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(76, 13)
        Me.Txt_Id.MaxLength = 20
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id.TabIndex = 1
        Me.Txt_Id.Text = "0"
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id
        '
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(9, 17)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Cnf_Layer_Rules
        '
        Me.Txt_Id_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnf_Layer_Rules.Location = New System.Drawing.Point(76, 71)
        Me.Txt_Id_Cnf_Layer_Rules.MaxLength = 20
        Me.Txt_Id_Cnf_Layer_Rules.Name = "Txt_Id_Cnf_Layer_Rules"
        Me.Txt_Id_Cnf_Layer_Rules.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Cnf_Layer_Rules.TabIndex = 13
        Me.Txt_Id_Cnf_Layer_Rules.Text = "0"
        Me.Txt_Id_Cnf_Layer_Rules.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Id_Cnf_Layer_Rules, "Código da regra")
        '
        'Txt_Ds_Cnf_Layer_Rules
        '
        Me.Txt_Ds_Cnf_Layer_Rules.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Cnf_Layer_Rules.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Cnf_Layer_Rules.Location = New System.Drawing.Point(352, 71)
        Me.Txt_Ds_Cnf_Layer_Rules.MaxLength = 255
        Me.Txt_Ds_Cnf_Layer_Rules.Name = "Txt_Ds_Cnf_Layer_Rules"
        Me.Txt_Ds_Cnf_Layer_Rules.ReadOnly = True
        Me.Txt_Ds_Cnf_Layer_Rules.Size = New System.Drawing.Size(550, 23)
        Me.Txt_Ds_Cnf_Layer_Rules.TabIndex = 20
        Me.Txt_Ds_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Ds_Cnf_Layer_Rules, "Descrição da regra")
        '
        'Btn_Cadastro_Cnf_Layer_Rules
        '
        Me.Btn_Cadastro_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Cnf_Layer_Rules.Image = My.Resources.Resources.add16x16
        Me.Btn_Cadastro_Cnf_Layer_Rules.Location = New System.Drawing.Point(325, 71)
        Me.Btn_Cadastro_Cnf_Layer_Rules.Name = "Btn_Cadastro_Cnf_Layer_Rules"
        Me.Btn_Cadastro_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Cnf_Layer_Rules.TabIndex = 19
        Me.Btn_Cadastro_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Cnf_Layer_Rules, "Cadastro")
        Me.Btn_Cadastro_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Btn_Localiza_Cnf_Layer_Rules
        '
        Me.Btn_Localiza_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Cnf_Layer_Rules.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Cnf_Layer_Rules.Location = New System.Drawing.Point(210, 71)
        Me.Btn_Localiza_Cnf_Layer_Rules.Name = "Btn_Localiza_Cnf_Layer_Rules"
        Me.Btn_Localiza_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Cnf_Layer_Rules.TabIndex = 14
        Me.Btn_Localiza_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Cnf_Layer_Rules, "Localiza")
        Me.Btn_Localiza_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ult_Cnf_Layer_Rules
        '
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.Location = New System.Drawing.Point(302, 71)
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.Name = "Btn_Reg_Ult_Cnf_Layer_Rules"
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.TabIndex = 18
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Cnf_Layer_Rules, "Último Registro")
        Me.Btn_Reg_Ult_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Cnf_Layer_Rules
        '
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.Location = New System.Drawing.Point(279, 71)
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.Name = "Btn_Reg_Prox_Cnf_Layer_Rules"
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.TabIndex = 17
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Cnf_Layer_Rules, "Próximo Registro")
        Me.Btn_Reg_Prox_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Cnf_Layer_Rules
        '
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.Location = New System.Drawing.Point(233, 71)
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.Name = "Btn_Reg_Pri_Cnf_Layer_Rules"
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.TabIndex = 15
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Cnf_Layer_Rules, "Primeiro Registro")
        Me.Btn_Reg_Pri_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Cnf_Layer_Rules
        '
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.Location = New System.Drawing.Point(256, 71)
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.Name = "Btn_Reg_Ant_Cnf_Layer_Rules"
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.TabIndex = 16
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Cnf_Layer_Rules, "Registro Anterior")
        Me.Btn_Reg_Ant_Cnf_Layer_Rules.UseVisualStyleBackColor = True
        '
        'Gbx_Cnf_Layer_Dsh_Format
        '
        Me.Gbx_Cnf_Layer_Dsh_Format.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Format_Dimension)
        Me.Gbx_Cnf_Layer_Dsh_Format.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Format_Line)
        Me.Gbx_Cnf_Layer_Dsh_Format.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Format_OutLine)
        Me.Gbx_Cnf_Layer_Dsh_Format.Location = New System.Drawing.Point(12, 158)
        Me.Gbx_Cnf_Layer_Dsh_Format.Name = "Gbx_Cnf_Layer_Dsh_Format"
        Me.Gbx_Cnf_Layer_Dsh_Format.Size = New System.Drawing.Size(294, 320)
        Me.Gbx_Cnf_Layer_Dsh_Format.TabIndex = 2
        Me.Gbx_Cnf_Layer_Dsh_Format.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Format.Text = "Formato da Linha"
        '
        'Gbx_Cnf_Layer_Dsh_Format_Dimension
        '
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Controls.Add(Me.Lbl_Ln_Width)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Controls.Add(Me.Txt_Ln_SmartSize)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Controls.Add(Me.Txt_Ln_Width)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Controls.Add(Me.Lbl_Ln_SmartSize)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Location = New System.Drawing.Point(6, 261)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Name = "Gbx_Cnf_Layer_Dsh_Format_Dimension"
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Size = New System.Drawing.Size(283, 48)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.TabIndex = 2
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.Text = "Dimensão"
        '
        'Lbl_Ln_Width
        '
        Me.Lbl_Ln_Width.AutoSize = True
        Me.Lbl_Ln_Width.Location = New System.Drawing.Point(150, 22)
        Me.Lbl_Ln_Width.Name = "Lbl_Ln_Width"
        Me.Lbl_Ln_Width.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Ln_Width.TabIndex = 2
        Me.Lbl_Ln_Width.Text = "Larg.:"
        '
        'Txt_Ln_SmartSize
        '
        Me.Txt_Ln_SmartSize.Location = New System.Drawing.Point(63, 18)
        Me.Txt_Ln_SmartSize.Name = "Txt_Ln_SmartSize"
        Me.Txt_Ln_SmartSize.Size = New System.Drawing.Size(84, 23)
        Me.Txt_Ln_SmartSize.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Ln_SmartSize, "Parâmetro: Line.SmartSize" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tamanho mínimo padrão da caixa delimitadora q" &
        "ue deve ser visível")
        '
        'Txt_Ln_Width
        '
        Me.Txt_Ln_Width.Location = New System.Drawing.Point(192, 18)
        Me.Txt_Ln_Width.Name = "Txt_Ln_Width"
        Me.Txt_Ln_Width.Size = New System.Drawing.Size(84, 23)
        Me.Txt_Ln_Width.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Ln_Width, "Parâmetro: Line.Width" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Largura interna")
        '
        'Lbl_Ln_SmartSize
        '
        Me.Lbl_Ln_SmartSize.AutoSize = True
        Me.Lbl_Ln_SmartSize.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_Ln_SmartSize.Name = "Lbl_Ln_SmartSize"
        Me.Lbl_Ln_SmartSize.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_Ln_SmartSize.TabIndex = 0
        Me.Lbl_Ln_SmartSize.Text = "T.Min:"
        '
        'Gbx_Cnf_Layer_Dsh_Format_Line
        '
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Cbx_Ln_Color)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Lbl_Ln_Color)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Cbx_Ln_Style)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Lbl_Ln_Style)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Lbl_Ln_Pattern)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Cbx_Ln_Pattern)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Controls.Add(Me.Txt_Ln_Color)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Location = New System.Drawing.Point(6, 21)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Name = "Gbx_Cnf_Layer_Dsh_Format_Line"
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Size = New System.Drawing.Size(283, 108)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.TabIndex = 0
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.Text = "Linha"
        '
        'Cbx_Ln_Color
        '
        Me.Cbx_Ln_Color.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Ln_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Ln_Color.Location = New System.Drawing.Point(63, 18)
        Me.Cbx_Ln_Color.Name = "Cbx_Ln_Color"
        Me.Cbx_Ln_Color.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Ln_Color.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_Color, "Parâmetro: Line.Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor da linha")
        '
        'Lbl_Ln_Color
        '
        Me.Lbl_Ln_Color.AutoSize = True
        Me.Lbl_Ln_Color.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_Ln_Color.Name = "Lbl_Ln_Color"
        Me.Lbl_Ln_Color.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Ln_Color.TabIndex = 0
        Me.Lbl_Ln_Color.Text = "Cor:"
        '
        'Cbx_Ln_Style
        '
        Me.Cbx_Ln_Style.BackColor = System.Drawing.SystemColors.Window
        Me.Cbx_Ln_Style.Location = New System.Drawing.Point(63, 47)
        Me.Cbx_Ln_Style.Name = "Cbx_Ln_Style"
        Me.Cbx_Ln_Style.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Ln_Style.TabIndex = 4
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_Style, "Parâmetro: Line.Style" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estilo interior")
        '
        'Lbl_Ln_Style
        '
        Me.Lbl_Ln_Style.AutoSize = True
        Me.Lbl_Ln_Style.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Ln_Style.Name = "Lbl_Ln_Style"
        Me.Lbl_Ln_Style.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Ln_Style.TabIndex = 3
        Me.Lbl_Ln_Style.Text = "Estilo:"
        '
        'Lbl_Ln_Pattern
        '
        Me.Lbl_Ln_Pattern.AutoSize = True
        Me.Lbl_Ln_Pattern.Location = New System.Drawing.Point(7, 80)
        Me.Lbl_Ln_Pattern.Name = "Lbl_Ln_Pattern"
        Me.Lbl_Ln_Pattern.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ln_Pattern.TabIndex = 5
        Me.Lbl_Ln_Pattern.Text = "Padrão:"
        '
        'Cbx_Ln_Pattern
        '
        Me.Cbx_Ln_Pattern.FormattingEnabled = True
        Me.Cbx_Ln_Pattern.Location = New System.Drawing.Point(63, 76)
        Me.Cbx_Ln_Pattern.Name = "Cbx_Ln_Pattern"
        Me.Cbx_Ln_Pattern.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Ln_Pattern.TabIndex = 6
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_Pattern, "Parâmetro: Line.Pattern" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Padrão interior")
        '
        'Txt_Ln_Color
        '
        Me.Txt_Ln_Color.Location = New System.Drawing.Point(63, 19)
        Me.Txt_Ln_Color.Name = "Txt_Ln_Color"
        Me.Txt_Ln_Color.ReadOnly = True
        Me.Txt_Ln_Color.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Ln_Color.TabIndex = 2
        Me.Txt_Ln_Color.TabStop = False
        Me.Txt_Ln_Color.Visible = False
        '
        'Gbx_Cnf_Layer_Dsh_Format_OutLine
        '
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Cbx_Ln_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Lbl_Ln_OutlineStyle)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Lbl_Ln_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Cbx_Ln_OutlineStyle)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Cbx_Ln_OutlinePattern)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Lbl_Ln_OutlinePattern)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Controls.Add(Me.Txt_Ln_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Location = New System.Drawing.Point(6, 137)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Name = "Gbx_Cnf_Layer_Dsh_Format_OutLine"
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Size = New System.Drawing.Size(283, 109)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.TabIndex = 1
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.Text = "Contorno"
        '
        'Cbx_Ln_OutlineColor
        '
        Me.Cbx_Ln_OutlineColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Ln_OutlineColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Ln_OutlineColor.Location = New System.Drawing.Point(63, 18)
        Me.Cbx_Ln_OutlineColor.Name = "Cbx_Ln_OutlineColor"
        Me.Cbx_Ln_OutlineColor.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Ln_OutlineColor.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_OutlineColor, "Parâmetro: Line.OutlineColor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor do contorno")
        '
        'Lbl_Ln_OutlineStyle
        '
        Me.Lbl_Ln_OutlineStyle.AutoSize = True
        Me.Lbl_Ln_OutlineStyle.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Ln_OutlineStyle.Name = "Lbl_Ln_OutlineStyle"
        Me.Lbl_Ln_OutlineStyle.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Ln_OutlineStyle.TabIndex = 3
        Me.Lbl_Ln_OutlineStyle.Text = "Estilo:"
        '
        'Lbl_Ln_OutlineColor
        '
        Me.Lbl_Ln_OutlineColor.AutoSize = True
        Me.Lbl_Ln_OutlineColor.Location = New System.Drawing.Point(7, 21)
        Me.Lbl_Ln_OutlineColor.Name = "Lbl_Ln_OutlineColor"
        Me.Lbl_Ln_OutlineColor.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Ln_OutlineColor.TabIndex = 0
        Me.Lbl_Ln_OutlineColor.Text = "Cor:"
        '
        'Cbx_Ln_OutlineStyle
        '
        Me.Cbx_Ln_OutlineStyle.Location = New System.Drawing.Point(63, 47)
        Me.Cbx_Ln_OutlineStyle.Name = "Cbx_Ln_OutlineStyle"
        Me.Cbx_Ln_OutlineStyle.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Ln_OutlineStyle.TabIndex = 4
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_OutlineStyle, "Parâmetro: Line.OutileStyle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estilo de contorno")
        '
        'Cbx_Ln_OutlinePattern
        '
        Me.Cbx_Ln_OutlinePattern.Location = New System.Drawing.Point(63, 76)
        Me.Cbx_Ln_OutlinePattern.Name = "Cbx_Ln_OutlinePattern"
        Me.Cbx_Ln_OutlinePattern.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Ln_OutlinePattern.TabIndex = 6
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Ln_OutlinePattern, "Parâmetro: Line.OutlinePattern" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Padrão de contorno")
        '
        'Lbl_Ln_OutlinePattern
        '
        Me.Lbl_Ln_OutlinePattern.AutoSize = True
        Me.Lbl_Ln_OutlinePattern.Location = New System.Drawing.Point(7, 80)
        Me.Lbl_Ln_OutlinePattern.Name = "Lbl_Ln_OutlinePattern"
        Me.Lbl_Ln_OutlinePattern.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Ln_OutlinePattern.TabIndex = 5
        Me.Lbl_Ln_OutlinePattern.Text = "Padrão:"
        '
        'Txt_Ln_OutlineColor
        '
        Me.Txt_Ln_OutlineColor.Location = New System.Drawing.Point(63, 19)
        Me.Txt_Ln_OutlineColor.Name = "Txt_Ln_OutlineColor"
        Me.Txt_Ln_OutlineColor.ReadOnly = True
        Me.Txt_Ln_OutlineColor.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Ln_OutlineColor.TabIndex = 2
        Me.Txt_Ln_OutlineColor.TabStop = False
        Me.Txt_Ln_OutlineColor.Visible = False
        '
        'Gbx_Cnf_Layer_Dsh_Zoom
        '
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Controls.Add(Me.Txt_MaxZoom)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Controls.Add(Me.Txt_MinZoom)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Controls.Add(Me.Lbl_MaxZoom)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Controls.Add(Me.Lbl_MinZoom)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Location = New System.Drawing.Point(6, 67)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Name = "Gbx_Cnf_Layer_Dsh_Zoom"
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Size = New System.Drawing.Size(283, 46)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.TabIndex = 1
        Me.Gbx_Cnf_Layer_Dsh_Zoom.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Zoom.Text = "Zoom"
        '
        'Txt_MaxZoom
        '
        Me.Txt_MaxZoom.Location = New System.Drawing.Point(192, 18)
        Me.Txt_MaxZoom.Name = "Txt_MaxZoom"
        Me.Txt_MaxZoom.Size = New System.Drawing.Size(84, 23)
        Me.Txt_MaxZoom.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_MaxZoom, "Parâmetro: MaxZoom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zoom de visibilidade final. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se o valor for positivo(pix" &
        "els). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se o valor for negativo(twips 1/1440 de polegada).")
        '
        'Txt_MinZoom
        '
        Me.Txt_MinZoom.Location = New System.Drawing.Point(63, 18)
        Me.Txt_MinZoom.Name = "Txt_MinZoom"
        Me.Txt_MinZoom.Size = New System.Drawing.Size(84, 23)
        Me.Txt_MinZoom.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_MinZoom, "Parâmetro: MinZoom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zoom de visibilidade inicial. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se o valor for positivo(p" &
        "ixels). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se o valor for negativo(twips 1/1440 de polegada).")
        '
        'Lbl_MaxZoom
        '
        Me.Lbl_MaxZoom.AutoSize = True
        Me.Lbl_MaxZoom.Location = New System.Drawing.Point(150, 23)
        Me.Lbl_MaxZoom.Name = "Lbl_MaxZoom"
        Me.Lbl_MaxZoom.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_MaxZoom.TabIndex = 2
        Me.Lbl_MaxZoom.Text = "Máx.:"
        '
        'Lbl_MinZoom
        '
        Me.Lbl_MinZoom.AutoSize = True
        Me.Lbl_MinZoom.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_MinZoom.Name = "Lbl_MinZoom"
        Me.Lbl_MinZoom.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_MinZoom.TabIndex = 0
        Me.Lbl_MinZoom.Text = "Min.:"
        '
        'Gbx_Cnf_Layer_Dsh_Scale
        '
        Me.Gbx_Cnf_Layer_Dsh_Scale.Controls.Add(Me.Txt_MaxScale)
        Me.Gbx_Cnf_Layer_Dsh_Scale.Controls.Add(Me.Lbl_MaxScale)
        Me.Gbx_Cnf_Layer_Dsh_Scale.Controls.Add(Me.Txt_MinScale)
        Me.Gbx_Cnf_Layer_Dsh_Scale.Controls.Add(Me.Lbl_MinScale)
        Me.Gbx_Cnf_Layer_Dsh_Scale.Location = New System.Drawing.Point(6, 17)
        Me.Gbx_Cnf_Layer_Dsh_Scale.Name = "Gbx_Cnf_Layer_Dsh_Scale"
        Me.Gbx_Cnf_Layer_Dsh_Scale.Size = New System.Drawing.Size(283, 46)
        Me.Gbx_Cnf_Layer_Dsh_Scale.TabIndex = 0
        Me.Gbx_Cnf_Layer_Dsh_Scale.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Scale.Text = "Escala"
        '
        'Txt_MaxScale
        '
        Me.Txt_MaxScale.Location = New System.Drawing.Point(192, 18)
        Me.Txt_MaxScale.Name = "Txt_MaxScale"
        Me.Txt_MaxScale.Size = New System.Drawing.Size(84, 23)
        Me.Txt_MaxScale.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_MaxScale, "Parâmetro: MaxScale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Finalizando o zoom de visibilidade.")
        '
        'Lbl_MaxScale
        '
        Me.Lbl_MaxScale.AutoSize = True
        Me.Lbl_MaxScale.Location = New System.Drawing.Point(150, 22)
        Me.Lbl_MaxScale.Name = "Lbl_MaxScale"
        Me.Lbl_MaxScale.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_MaxScale.TabIndex = 2
        Me.Lbl_MaxScale.Text = "Máx.:"
        '
        'Txt_MinScale
        '
        Me.Txt_MinScale.Location = New System.Drawing.Point(63, 18)
        Me.Txt_MinScale.Name = "Txt_MinScale"
        Me.Txt_MinScale.Size = New System.Drawing.Size(84, 23)
        Me.Txt_MinScale.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_MinScale, "Parâmetro: MinScale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iniciando zoom de visibilidade.")
        '
        'Lbl_MinScale
        '
        Me.Lbl_MinScale.AutoSize = True
        Me.Lbl_MinScale.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_MinScale.Name = "Lbl_MinScale"
        Me.Lbl_MinScale.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_MinScale.TabIndex = 0
        Me.Lbl_MinScale.Text = "Min.:"
        '
        'Pnl_Plotagem
        '
        Me.Pnl_Plotagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Plotagem.Controls.Add(Me.Tgvw_Plotagem)
        Me.Pnl_Plotagem.Controls.Add(Me.Lbl_Info)
        Me.Pnl_Plotagem.Location = New System.Drawing.Point(614, 158)
        Me.Pnl_Plotagem.Name = "Pnl_Plotagem"
        Me.Pnl_Plotagem.Padding = New System.Windows.Forms.Padding(6)
        Me.Pnl_Plotagem.Size = New System.Drawing.Size(306, 440)
        Me.Pnl_Plotagem.TabIndex = 6
        '
        'Tgvw_Plotagem
        '
        Me.Tgvw_Plotagem.BackColor = System.Drawing.Color.White
        Me.Tgvw_Plotagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tgvw_Plotagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tgvw_Plotagem.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tgvw_Plotagem.KeepScale = True
        Me.Tgvw_Plotagem.Location = New System.Drawing.Point(6, 6)
        Me.Tgvw_Plotagem.MinZoomSize = -5
        Me.Tgvw_Plotagem.Mode = CType(5, TatukGIS.NDK.TGIS_ViewerMode)
        Me.Tgvw_Plotagem.Name = "Tgvw_Plotagem"
        Me.Tgvw_Plotagem.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tgvw_Plotagem.SelectionTransparency = 30
        Me.Tgvw_Plotagem.SelectionWidth = 110
        Me.Tgvw_Plotagem.Size = New System.Drawing.Size(292, 406)
        Me.Tgvw_Plotagem.TabIndex = 0
        '
        'Gbx_Cnf_Layer_Dsh_Label
        '
        Me.Gbx_Cnf_Layer_Dsh_Label.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Label_Text)
        Me.Gbx_Cnf_Layer_Dsh_Label.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Label_OutLine)
        Me.Gbx_Cnf_Layer_Dsh_Label.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Label_Font)
        Me.Gbx_Cnf_Layer_Dsh_Label.Location = New System.Drawing.Point(314, 158)
        Me.Gbx_Cnf_Layer_Dsh_Label.Name = "Gbx_Cnf_Layer_Dsh_Label"
        Me.Gbx_Cnf_Layer_Dsh_Label.Size = New System.Drawing.Size(294, 334)
        Me.Gbx_Cnf_Layer_Dsh_Label.TabIndex = 4
        Me.Gbx_Cnf_Layer_Dsh_Label.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Label.Text = "Etiqueta"
        '
        'Gbx_Cnf_Layer_Dsh_Label_Text
        '
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Cbx_Lb_Color)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Lbl_Lb_Field)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Lbl_Lb_Color)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Cbx_Lb_Field)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Lbl_Lb_Position)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Txt_Lb_Color)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Cbx_Lb_Position)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Cbx_Lb_Alignment)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Controls.Add(Me.Lbl_Lb_Alignment)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Location = New System.Drawing.Point(6, 197)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Name = "Gbx_Cnf_Layer_Dsh_Label_Text"
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Size = New System.Drawing.Size(283, 134)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.TabIndex = 2
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.Text = "Texto"
        '
        'Cbx_Lb_Color
        '
        Me.Cbx_Lb_Color.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Lb_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Lb_Color.Location = New System.Drawing.Point(63, 105)
        Me.Cbx_Lb_Color.Name = "Cbx_Lb_Color"
        Me.Cbx_Lb_Color.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Lb_Color.TabIndex = 7
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_Color, "Parâmetro: Label.Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor interior da etiqueta")
        '
        'Lbl_Lb_Field
        '
        Me.Lbl_Lb_Field.AutoSize = True
        Me.Lbl_Lb_Field.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_Lb_Field.Name = "Lbl_Lb_Field"
        Me.Lbl_Lb_Field.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Lb_Field.TabIndex = 0
        Me.Lbl_Lb_Field.Text = "Campo:"
        '
        'Lbl_Lb_Color
        '
        Me.Lbl_Lb_Color.AutoSize = True
        Me.Lbl_Lb_Color.Location = New System.Drawing.Point(7, 109)
        Me.Lbl_Lb_Color.Name = "Lbl_Lb_Color"
        Me.Lbl_Lb_Color.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Lb_Color.TabIndex = 6
        Me.Lbl_Lb_Color.Text = "Cor:"
        '
        'Cbx_Lb_Field
        '
        Me.Cbx_Lb_Field.Location = New System.Drawing.Point(63, 18)
        Me.Cbx_Lb_Field.Name = "Cbx_Lb_Field"
        Me.Cbx_Lb_Field.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Lb_Field.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_Field, "Parâmetro: Label.Field" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nome do campo do qual um rótulo pode ser " &
        "recuperado")
        '
        'Lbl_Lb_Position
        '
        Me.Lbl_Lb_Position.AutoSize = True
        Me.Lbl_Lb_Position.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Lb_Position.Name = "Lbl_Lb_Position"
        Me.Lbl_Lb_Position.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_Lb_Position.TabIndex = 2
        Me.Lbl_Lb_Position.Text = "Posição:"
        '
        'Txt_Lb_Color
        '
        Me.Txt_Lb_Color.Location = New System.Drawing.Point(63, 106)
        Me.Txt_Lb_Color.Name = "Txt_Lb_Color"
        Me.Txt_Lb_Color.ReadOnly = True
        Me.Txt_Lb_Color.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Lb_Color.TabIndex = 8
        Me.Txt_Lb_Color.TabStop = False
        Me.Txt_Lb_Color.Visible = False
        '
        'Cbx_Lb_Position
        '
        Me.Cbx_Lb_Position.Location = New System.Drawing.Point(63, 47)
        Me.Cbx_Lb_Position.Name = "Cbx_Lb_Position"
        Me.Cbx_Lb_Position.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Lb_Position.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_Position, "Parâmetro: Label.Position" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Posição da etiqueta")
        '
        'Cbx_Lb_Alignment
        '
        Me.Cbx_Lb_Alignment.Location = New System.Drawing.Point(63, 76)
        Me.Cbx_Lb_Alignment.Name = "Cbx_Lb_Alignment"
        Me.Cbx_Lb_Alignment.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Lb_Alignment.TabIndex = 5
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_Alignment, "Parâmetro: Label.Alignment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alinhamento de texto dentro de uma etique" &
        "ta")
        '
        'Lbl_Lb_Alignment
        '
        Me.Lbl_Lb_Alignment.AutoSize = True
        Me.Lbl_Lb_Alignment.Location = New System.Drawing.Point(7, 80)
        Me.Lbl_Lb_Alignment.Name = "Lbl_Lb_Alignment"
        Me.Lbl_Lb_Alignment.Size = New System.Drawing.Size(41, 15)
        Me.Lbl_Lb_Alignment.TabIndex = 4
        Me.Lbl_Lb_Alignment.Text = "Alinh.:"
        '
        'Gbx_Cnf_Layer_Dsh_Label_OutLine
        '
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Controls.Add(Me.Cbx_Lb_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Controls.Add(Me.Lbl_Lb_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Controls.Add(Me.Lbl_Lb_OutlineStyle)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Controls.Add(Me.Cbx_Lb_OutlineStyle)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Controls.Add(Me.Txt_Lb_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Location = New System.Drawing.Point(6, 121)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Name = "Gbx_Cnf_Layer_Dsh_Label_OutLine"
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Size = New System.Drawing.Size(283, 76)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.TabIndex = 1
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.Text = "Contorno"
        '
        'Cbx_Lb_OutlineColor
        '
        Me.Cbx_Lb_OutlineColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Lb_OutlineColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Lb_OutlineColor.Location = New System.Drawing.Point(63, 18)
        Me.Cbx_Lb_OutlineColor.Name = "Cbx_Lb_OutlineColor"
        Me.Cbx_Lb_OutlineColor.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Lb_OutlineColor.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_OutlineColor, "Parâmetro: Label.OutlineColor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor do contorno da etiqueta")
        '
        'Lbl_Lb_OutlineColor
        '
        Me.Lbl_Lb_OutlineColor.AutoSize = True
        Me.Lbl_Lb_OutlineColor.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_Lb_OutlineColor.Name = "Lbl_Lb_OutlineColor"
        Me.Lbl_Lb_OutlineColor.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Lb_OutlineColor.TabIndex = 0
        Me.Lbl_Lb_OutlineColor.Text = "Cor:"
        '
        'Lbl_Lb_OutlineStyle
        '
        Me.Lbl_Lb_OutlineStyle.AutoSize = True
        Me.Lbl_Lb_OutlineStyle.Location = New System.Drawing.Point(7, 52)
        Me.Lbl_Lb_OutlineStyle.Name = "Lbl_Lb_OutlineStyle"
        Me.Lbl_Lb_OutlineStyle.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Lb_OutlineStyle.TabIndex = 3
        Me.Lbl_Lb_OutlineStyle.Text = "Estilo:"
        '
        'Cbx_Lb_OutlineStyle
        '
        Me.Cbx_Lb_OutlineStyle.Location = New System.Drawing.Point(63, 48)
        Me.Cbx_Lb_OutlineStyle.Name = "Cbx_Lb_OutlineStyle"
        Me.Cbx_Lb_OutlineStyle.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Lb_OutlineStyle.TabIndex = 4
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_OutlineStyle, "Parâmetro: Label.OutilneStyle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estilo do contorno da etiqueta")
        '
        'Txt_Lb_OutlineColor
        '
        Me.Txt_Lb_OutlineColor.Location = New System.Drawing.Point(63, 19)
        Me.Txt_Lb_OutlineColor.Name = "Txt_Lb_OutlineColor"
        Me.Txt_Lb_OutlineColor.ReadOnly = True
        Me.Txt_Lb_OutlineColor.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Lb_OutlineColor.TabIndex = 2
        Me.Txt_Lb_OutlineColor.TabStop = False
        Me.Txt_Lb_OutlineColor.Visible = False
        '
        'Gbx_Cnf_Layer_Dsh_Label_Font
        '
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Chk_Lb_Visible)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Chk_Lb_Allocator)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Cbx_Lb_Font_Name)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Cbx_Lb_FontColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Lbl_Lb_FontColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Lbl_LbFont_Name)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Lbl_Lb_Font_Size)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Txt_Lb_Font_Size)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Controls.Add(Me.Txt_Lb_FontColor)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Location = New System.Drawing.Point(6, 17)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Name = "Gbx_Cnf_Layer_Dsh_Label_Font"
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Size = New System.Drawing.Size(283, 104)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.TabIndex = 0
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.Text = "Fonte"
        '
        'Chk_Lb_Visible
        '
        Me.Chk_Lb_Visible.AutoSize = True
        Me.Chk_Lb_Visible.Checked = True
        Me.Chk_Lb_Visible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Lb_Visible.Location = New System.Drawing.Point(217, 79)
        Me.Chk_Lb_Visible.Name = "Chk_Lb_Visible"
        Me.Chk_Lb_Visible.Size = New System.Drawing.Size(59, 19)
        Me.Chk_Lb_Visible.TabIndex = 8
        Me.Chk_Lb_Visible.Text = "Visível"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Chk_Lb_Visible, "Parâmetro: Label.Visible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ativa/Desativa a visibilidade da etiqueta")
        Me.Chk_Lb_Visible.UseVisualStyleBackColor = True
        '
        'Chk_Lb_Allocator
        '
        Me.Chk_Lb_Allocator.AutoSize = True
        Me.Chk_Lb_Allocator.Location = New System.Drawing.Point(109, 79)
        Me.Chk_Lb_Allocator.Name = "Chk_Lb_Allocator"
        Me.Chk_Lb_Allocator.Size = New System.Drawing.Size(97, 19)
        Me.Chk_Lb_Allocator.TabIndex = 7
        Me.Chk_Lb_Allocator.Text = "Sobreposição"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Chk_Lb_Allocator, "Parâmetro: Label.Allocator" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use o alocador para evitar sobreposição")
        Me.Chk_Lb_Allocator.UseVisualStyleBackColor = True
        '
        'Cbx_Lb_Font_Name
        '
        Me.Cbx_Lb_Font_Name.Location = New System.Drawing.Point(63, 18)
        Me.Cbx_Lb_Font_Name.Name = "Cbx_Lb_Font_Name"
        Me.Cbx_Lb_Font_Name.Size = New System.Drawing.Size(213, 23)
        Me.Cbx_Lb_Font_Name.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_Font_Name, "Parâmetro: Label.FontName" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nome da fonte da etiqueta")
        '
        'Cbx_Lb_FontColor
        '
        Me.Cbx_Lb_FontColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Lb_FontColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Lb_FontColor.Location = New System.Drawing.Point(63, 47)
        Me.Cbx_Lb_FontColor.Name = "Cbx_Lb_FontColor"
        Me.Cbx_Lb_FontColor.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Lb_FontColor.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Lb_FontColor, "Parâmetro: Label.FontColor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor da fonte de uma etiqueta")
        '
        'Lbl_Lb_FontColor
        '
        Me.Lbl_Lb_FontColor.AutoSize = True
        Me.Lbl_Lb_FontColor.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Lb_FontColor.Name = "Lbl_Lb_FontColor"
        Me.Lbl_Lb_FontColor.Size = New System.Drawing.Size(29, 15)
        Me.Lbl_Lb_FontColor.TabIndex = 2
        Me.Lbl_Lb_FontColor.Text = "Cor:"
        '
        'Lbl_LbFont_Name
        '
        Me.Lbl_LbFont_Name.AutoSize = True
        Me.Lbl_LbFont_Name.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_LbFont_Name.Name = "Lbl_LbFont_Name"
        Me.Lbl_LbFont_Name.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_LbFont_Name.TabIndex = 0
        Me.Lbl_LbFont_Name.Text = "Nome:"
        '
        'Lbl_Lb_Font_Size
        '
        Me.Lbl_Lb_Font_Size.AutoSize = True
        Me.Lbl_Lb_Font_Size.Location = New System.Drawing.Point(7, 81)
        Me.Lbl_Lb_Font_Size.Name = "Lbl_Lb_Font_Size"
        Me.Lbl_Lb_Font_Size.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Lb_Font_Size.TabIndex = 5
        Me.Lbl_Lb_Font_Size.Text = "Tam.:"
        '
        'Txt_Lb_Font_Size
        '
        Me.Txt_Lb_Font_Size.Location = New System.Drawing.Point(63, 77)
        Me.Txt_Lb_Font_Size.Name = "Txt_Lb_Font_Size"
        Me.Txt_Lb_Font_Size.Size = New System.Drawing.Size(40, 23)
        Me.Txt_Lb_Font_Size.TabIndex = 6
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Lb_Font_Size, "Parâmetro: Label.FontSize" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tamanho da fonte da etiqueta")
        '
        'Txt_Lb_FontColor
        '
        Me.Txt_Lb_FontColor.Location = New System.Drawing.Point(63, 48)
        Me.Txt_Lb_FontColor.Name = "Txt_Lb_FontColor"
        Me.Txt_Lb_FontColor.ReadOnly = True
        Me.Txt_Lb_FontColor.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Lb_FontColor.TabIndex = 4
        Me.Txt_Lb_FontColor.TabStop = False
        Me.Txt_Lb_FontColor.Visible = False
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutomaticDelay = 100
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 100
        Me.Ttp_TextoAjuda.ReshowDelay = 20
        Me.Ttp_TextoAjuda.ShowAlways = True
        Me.Ttp_TextoAjuda.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Ttp_TextoAjuda.ToolTipTitle = "Ajuda"
        '
        'Chk_Visible
        '
        Me.Chk_Visible.AutoSize = True
        Me.Chk_Visible.Checked = True
        Me.Chk_Visible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Visible.Location = New System.Drawing.Point(219, 20)
        Me.Chk_Visible.Name = "Chk_Visible"
        Me.Chk_Visible.Size = New System.Drawing.Size(59, 19)
        Me.Chk_Visible.TabIndex = 4
        Me.Chk_Visible.Text = "Visível"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Chk_Visible, "Parâmetro: Visible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ativa/Desativa a visibilidade da camada")
        Me.Chk_Visible.UseVisualStyleBackColor = True
        '
        'Txt_Mk_Size
        '
        Me.Txt_Mk_Size.Location = New System.Drawing.Point(163, 18)
        Me.Txt_Mk_Size.Name = "Txt_Mk_Size"
        Me.Txt_Mk_Size.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Mk_Size.TabIndex = 3
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Mk_Size, "Parâmetro: Marker.Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tamanho do marcador da simbologia")
        '
        'Txt_Mk_OutLineWidth
        '
        Me.Txt_Mk_OutLineWidth.Location = New System.Drawing.Point(69, 18)
        Me.Txt_Mk_OutLineWidth.Name = "Txt_Mk_OutLineWidth"
        Me.Txt_Mk_OutLineWidth.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Mk_OutLineWidth.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Txt_Mk_OutLineWidth, "Parâmetro: Marker.OutlineWidth" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Largura do contorno da simbologia")
        '
        'Cbx_Mk_Color
        '
        Me.Cbx_Mk_Color.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Mk_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Mk_Color.Location = New System.Drawing.Point(69, 47)
        Me.Cbx_Mk_Color.Name = "Cbx_Mk_Color"
        Me.Cbx_Mk_Color.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Mk_Color.TabIndex = 6
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Mk_Color, "Parâmetro: Marker.Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor interior da etiqueta")
        '
        'Cbx_Mk_OutlineColor
        '
        Me.Cbx_Mk_OutlineColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cbx_Mk_OutlineColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Mk_OutlineColor.Location = New System.Drawing.Point(69, 77)
        Me.Cbx_Mk_OutlineColor.Name = "Cbx_Mk_OutlineColor"
        Me.Cbx_Mk_OutlineColor.Size = New System.Drawing.Size(213, 24)
        Me.Cbx_Mk_OutlineColor.TabIndex = 9
        Me.Ttp_TextoAjuda.SetToolTip(Me.Cbx_Mk_OutlineColor, "Parâmetro: Marker.OutlineColor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cor do contorno da etiqueta")
        '
        'Gbx_Cnf_Layer_Dsh_Simbology
        '
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Cbx_Mk_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Lbl_Mk_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Txt_Mk_OutlineColor)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Cbx_Mk_Color)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Lbl_Mk_Color)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Txt_Mk_Color)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Chk_Visible)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Txt_Mk_Size)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Lbl_Mk_Size)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Txt_Mk_OutLineWidth)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Controls.Add(Me.Lbl_Mk_OutLineWidth)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Location = New System.Drawing.Point(314, 492)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Name = "Gbx_Cnf_Layer_Dsh_Simbology"
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Size = New System.Drawing.Size(294, 106)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.TabIndex = 5
        Me.Gbx_Cnf_Layer_Dsh_Simbology.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Simbology.Text = "Simbologia"
        '
        'Lbl_Mk_OutlineColor
        '
        Me.Lbl_Mk_OutlineColor.AutoSize = True
        Me.Lbl_Mk_OutlineColor.Location = New System.Drawing.Point(7, 81)
        Me.Lbl_Mk_OutlineColor.Name = "Lbl_Mk_OutlineColor"
        Me.Lbl_Mk_OutlineColor.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Mk_OutlineColor.TabIndex = 8
        Me.Lbl_Mk_OutlineColor.Text = "Cor Cont.:"
        '
        'Txt_Mk_OutlineColor
        '
        Me.Txt_Mk_OutlineColor.Location = New System.Drawing.Point(69, 78)
        Me.Txt_Mk_OutlineColor.Name = "Txt_Mk_OutlineColor"
        Me.Txt_Mk_OutlineColor.ReadOnly = True
        Me.Txt_Mk_OutlineColor.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Mk_OutlineColor.TabIndex = 10
        Me.Txt_Mk_OutlineColor.TabStop = False
        Me.Txt_Mk_OutlineColor.Visible = False
        '
        'Lbl_Mk_Color
        '
        Me.Lbl_Mk_Color.AutoSize = True
        Me.Lbl_Mk_Color.Location = New System.Drawing.Point(7, 51)
        Me.Lbl_Mk_Color.Name = "Lbl_Mk_Color"
        Me.Lbl_Mk_Color.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Mk_Color.TabIndex = 5
        Me.Lbl_Mk_Color.Text = "Cor Int.:"
        '
        'Txt_Mk_Color
        '
        Me.Txt_Mk_Color.Location = New System.Drawing.Point(69, 48)
        Me.Txt_Mk_Color.Name = "Txt_Mk_Color"
        Me.Txt_Mk_Color.ReadOnly = True
        Me.Txt_Mk_Color.Size = New System.Drawing.Size(213, 23)
        Me.Txt_Mk_Color.TabIndex = 7
        Me.Txt_Mk_Color.TabStop = False
        Me.Txt_Mk_Color.Visible = False
        '
        'Lbl_Mk_Size
        '
        Me.Lbl_Mk_Size.AutoSize = True
        Me.Lbl_Mk_Size.Location = New System.Drawing.Point(122, 22)
        Me.Lbl_Mk_Size.Name = "Lbl_Mk_Size"
        Me.Lbl_Mk_Size.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Mk_Size.TabIndex = 2
        Me.Lbl_Mk_Size.Text = "Tam.:"
        '
        'Lbl_Mk_OutLineWidth
        '
        Me.Lbl_Mk_OutLineWidth.AutoSize = True
        Me.Lbl_Mk_OutLineWidth.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_Mk_OutLineWidth.Name = "Lbl_Mk_OutLineWidth"
        Me.Lbl_Mk_OutLineWidth.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Mk_OutLineWidth.TabIndex = 0
        Me.Lbl_Mk_OutLineWidth.Text = "Tam.Con.:"
        '
        'Gbx_Cnf_Layer_Dsh_Params
        '
        Me.Gbx_Cnf_Layer_Dsh_Params.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Scale)
        Me.Gbx_Cnf_Layer_Dsh_Params.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Zoom)
        Me.Gbx_Cnf_Layer_Dsh_Params.Location = New System.Drawing.Point(12, 480)
        Me.Gbx_Cnf_Layer_Dsh_Params.Name = "Gbx_Cnf_Layer_Dsh_Params"
        Me.Gbx_Cnf_Layer_Dsh_Params.Size = New System.Drawing.Size(294, 118)
        Me.Gbx_Cnf_Layer_Dsh_Params.TabIndex = 3
        Me.Gbx_Cnf_Layer_Dsh_Params.TabStop = False
        Me.Gbx_Cnf_Layer_Dsh_Params.Text = "Parâmetros"
        '
        'Lbl_Info
        '
        Me.Lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Info.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Lbl_Info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Info.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Lbl_Info.Location = New System.Drawing.Point(6, 412)
        Me.Lbl_Info.Name = "Lbl_Info"
        Me.Lbl_Info.Size = New System.Drawing.Size(292, 20)
        Me.Lbl_Info.TabIndex = 1
        Me.Lbl_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Cadastro_Cnf_Layer_Dsh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 624)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Params)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Simbology)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Format)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Dsh_Label)
        Me.Controls.Add(Me.Pnl_Plotagem)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(944, 663)
        Me.Name = "Frm_Cadastro_Cnf_Layer_Dsh"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuração das Camandas"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Format_Dimension.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Format_Line.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Format_OutLine.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Zoom.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Zoom.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Scale.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Scale.PerformLayout()
        Me.Pnl_Plotagem.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Label.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Label_Text.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Label_OutLine.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Label_Font.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Simbology.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Dsh_Simbology.PerformLayout()
        Me.Gbx_Cnf_Layer_Dsh_Params.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
