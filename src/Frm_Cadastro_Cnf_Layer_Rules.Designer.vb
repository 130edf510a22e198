<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cadastro_Cnf_Layer_Rules
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Localiza_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ult_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Cnf_Layer = New System.Windows.Forms.Button()
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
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
        Me.Gbx_Cnf_Layer_Rules = New System.Windows.Forms.GroupBox()
        Me.Lbl_Cnf_Layer = New System.Windows.Forms.Label()
        Me.Txt_Id_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Chk_Ativo = New System.Windows.Forms.CheckBox()
        Me.Txt_Descricao = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao = New System.Windows.Forms.Label()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Rules_Det = New System.Windows.Forms.GroupBox()
        Me.Tlp_Cnf_Layer_Rules_Det = New System.Windows.Forms.TableLayoutPanel()
        Me.Tsp_Barra_Operadores = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Operadores_Tsb_Carregar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Operadores_Tsb_Igual = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Operadores_Tsb_Diferente = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual = New System.Windows.Forms.ToolStripButton()
        Me.Dwg_Columns = New System.Windows.Forms.DataGridView()
        Me.Dwg_Cnf_Layer_Rules_Det = New System.Windows.Forms.DataGridView()
        Me.Tsp_Barra_Sub_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Sub_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.Dwg_Values = New System.Windows.Forms.DataGridView()
        Me.Pnl_Cnf_Layer_Rules_Det = New System.Windows.Forms.Panel()
        Me.Txt_Id_Column_Name = New System.Windows.Forms.TextBox()
        Me.Txt_Operador = New System.Windows.Forms.TextBox()
        Me.Txt_Column_Name = New System.Windows.Forms.TextBox()
        Me.Txt_Id_Cnf_Layer_Rules = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Cnf_Layer_Rules = New System.Windows.Forms.TextBox()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Cnf_Layer_Rules.SuspendLayout()
        Me.Gbx_Cnf_Layer_Rules_Det.SuspendLayout()
        Me.Tlp_Cnf_Layer_Rules_Det.SuspendLayout()
        Me.Tsp_Barra_Operadores.SuspendLayout()
        CType(Me.Dwg_Columns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dwg_Cnf_Layer_Rules_Det, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tsp_Barra_Sub_Opcoes.SuspendLayout()
        CType(Me.Dwg_Values, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Cnf_Layer_Rules_Det.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Btn_Localiza_Cnf_Layer
        '
        Me.Btn_Localiza_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Cnf_Layer.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Cnf_Layer.Location = New System.Drawing.Point(211, 80)
        Me.Btn_Localiza_Cnf_Layer.Name = "Btn_Localiza_Cnf_Layer"
        Me.Btn_Localiza_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Cnf_Layer.TabIndex = 7
        Me.Btn_Localiza_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Cnf_Layer, "Localiza")
        Me.Btn_Localiza_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Cnf_Layer
        '
        Me.Btn_Reg_Pri_Cnf_Layer.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Cnf_Layer.Location = New System.Drawing.Point(234, 80)
        Me.Btn_Reg_Pri_Cnf_Layer.Name = "Btn_Reg_Pri_Cnf_Layer"
        Me.Btn_Reg_Pri_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Cnf_Layer.TabIndex = 8
        Me.Btn_Reg_Pri_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Cnf_Layer, "Primeiro Registro")
        Me.Btn_Reg_Pri_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Cnf_Layer
        '
        Me.Btn_Reg_Ant_Cnf_Layer.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Cnf_Layer.Location = New System.Drawing.Point(257, 80)
        Me.Btn_Reg_Ant_Cnf_Layer.Name = "Btn_Reg_Ant_Cnf_Layer"
        Me.Btn_Reg_Ant_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Cnf_Layer.TabIndex = 9
        Me.Btn_Reg_Ant_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Cnf_Layer, "Registro Anterior")
        Me.Btn_Reg_Ant_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Cnf_Layer
        '
        Me.Btn_Reg_Prox_Cnf_Layer.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Cnf_Layer.Location = New System.Drawing.Point(280, 80)
        Me.Btn_Reg_Prox_Cnf_Layer.Name = "Btn_Reg_Prox_Cnf_Layer"
        Me.Btn_Reg_Prox_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Cnf_Layer.TabIndex = 10
        Me.Btn_Reg_Prox_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Cnf_Layer, "Próximo Registro")
        Me.Btn_Reg_Prox_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ult_Cnf_Layer
        '
        Me.Btn_Reg_Ult_Cnf_Layer.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Cnf_Layer.Location = New System.Drawing.Point(303, 80)
        Me.Btn_Reg_Ult_Cnf_Layer.Name = "Btn_Reg_Ult_Cnf_Layer"
        Me.Btn_Reg_Ult_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Cnf_Layer.TabIndex = 11
        Me.Btn_Reg_Ult_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Cnf_Layer, "Último Registro")
        Me.Btn_Reg_Ult_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Cnf_Layer
        '
        Me.Btn_Cadastro_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Cnf_Layer.Image = My.Resources.Resources.add16x16
        Me.Btn_Cadastro_Cnf_Layer.Location = New System.Drawing.Point(326, 80)
        Me.Btn_Cadastro_Cnf_Layer.Name = "Btn_Cadastro_Cnf_Layer"
        Me.Btn_Cadastro_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Cnf_Layer.TabIndex = 12
        Me.Btn_Cadastro_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Cnf_Layer, "Cadastro")
        Me.Btn_Cadastro_Cnf_Layer.UseVisualStyleBackColor = True
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Localizar, Me.Tsp_Barra_Opcoes_Tss_Separator3, Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior, Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(933, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = My.Resources.Resources.add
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
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ToolTipText = "Salvar (Alt + S ou F6)"
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ToolTipText = "Fechar (Alt + F ou ESC)"
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = My.Resources.Resources.remove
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
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 570)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(933, 22)
        Me.Sts_Barra_Situacao.TabIndex = 3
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
        'Gbx_Cnf_Layer_Rules
        '
        Me.Gbx_Cnf_Layer_Rules.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Lbl_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Txt_Id_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Txt_Ds_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Localiza_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Reg_Pri_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Reg_Ant_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Reg_Prox_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Reg_Ult_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Btn_Cadastro_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Chk_Ativo)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Txt_Descricao)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Lbl_Descricao)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Txt_Id)
        Me.Gbx_Cnf_Layer_Rules.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Cnf_Layer_Rules.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Cnf_Layer_Rules.Name = "Gbx_Cnf_Layer_Rules"
        Me.Gbx_Cnf_Layer_Rules.Size = New System.Drawing.Size(909, 111)
        Me.Gbx_Cnf_Layer_Rules.TabIndex = 1
        Me.Gbx_Cnf_Layer_Rules.TabStop = False
        Me.Gbx_Cnf_Layer_Rules.Text = "Nomear regra"
        '
        'Lbl_Cnf_Layer
        '
        Me.Lbl_Cnf_Layer.AutoSize = True
        Me.Lbl_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cnf_Layer.Location = New System.Drawing.Point(10, 84)
        Me.Lbl_Cnf_Layer.Name = "Lbl_Cnf_Layer"
        Me.Lbl_Cnf_Layer.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Cnf_Layer.TabIndex = 5
        Me.Lbl_Cnf_Layer.Text = "Camada:"
        Me.Lbl_Cnf_Layer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id_Cnf_Layer
        '
        Me.Txt_Id_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnf_Layer.Location = New System.Drawing.Point(77, 80)
        Me.Txt_Id_Cnf_Layer.MaxLength = 20
        Me.Txt_Id_Cnf_Layer.Name = "Txt_Id_Cnf_Layer"
        Me.Txt_Id_Cnf_Layer.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Cnf_Layer.TabIndex = 6
        Me.Txt_Id_Cnf_Layer.Text = "0"
        Me.Txt_Id_Cnf_Layer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Ds_Cnf_Layer
        '
        Me.Txt_Ds_Cnf_Layer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Cnf_Layer.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Cnf_Layer.Location = New System.Drawing.Point(353, 80)
        Me.Txt_Ds_Cnf_Layer.MaxLength = 255
        Me.Txt_Ds_Cnf_Layer.Name = "Txt_Ds_Cnf_Layer"
        Me.Txt_Ds_Cnf_Layer.ReadOnly = True
        Me.Txt_Ds_Cnf_Layer.Size = New System.Drawing.Size(550, 23)
        Me.Txt_Ds_Cnf_Layer.TabIndex = 13
        Me.Txt_Ds_Cnf_Layer.TabStop = False
        '
        'Chk_Ativo
        '
        Me.Chk_Ativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Ativo.AutoSize = True
        Me.Chk_Ativo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Ativo.Checked = True
        Me.Chk_Ativo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Ativo.Enabled = False
        Me.Chk_Ativo.Location = New System.Drawing.Point(846, 24)
        Me.Chk_Ativo.Name = "Chk_Ativo"
        Me.Chk_Ativo.Size = New System.Drawing.Size(57, 19)
        Me.Chk_Ativo.TabIndex = 2
        Me.Chk_Ativo.TabStop = False
        Me.Chk_Ativo.Text = "Ativo:"
        Me.Chk_Ativo.UseVisualStyleBackColor = True
        '
        'Txt_Descricao
        '
        Me.Txt_Descricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao.Location = New System.Drawing.Point(77, 51)
        Me.Txt_Descricao.MaxLength = 255
        Me.Txt_Descricao.Name = "Txt_Descricao"
        Me.Txt_Descricao.Size = New System.Drawing.Size(826, 23)
        Me.Txt_Descricao.TabIndex = 4
        '
        'Lbl_Descricao
        '
        Me.Lbl_Descricao.AutoSize = True
        Me.Lbl_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao.Location = New System.Drawing.Point(10, 55)
        Me.Lbl_Descricao.Name = "Lbl_Descricao"
        Me.Lbl_Descricao.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao.TabIndex = 3
        Me.Lbl_Descricao.Text = "Descrição:"
        Me.Lbl_Descricao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Id
        '
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(77, 22)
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
        Me.Lbl_Id.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Gbx_Cnf_Layer_Rules_Det
        '
        Me.Gbx_Cnf_Layer_Rules_Det.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Cnf_Layer_Rules_Det.Controls.Add(Me.Tlp_Cnf_Layer_Rules_Det)
        Me.Gbx_Cnf_Layer_Rules_Det.Controls.Add(Me.Pnl_Cnf_Layer_Rules_Det)
        Me.Gbx_Cnf_Layer_Rules_Det.Location = New System.Drawing.Point(12, 174)
        Me.Gbx_Cnf_Layer_Rules_Det.Name = "Gbx_Cnf_Layer_Rules_Det"
        Me.Gbx_Cnf_Layer_Rules_Det.Size = New System.Drawing.Size(909, 389)
        Me.Gbx_Cnf_Layer_Rules_Det.TabIndex = 2
        Me.Gbx_Cnf_Layer_Rules_Det.TabStop = False
        Me.Gbx_Cnf_Layer_Rules_Det.Text = "Combinação de regras"
        '
        'Tlp_Cnf_Layer_Rules_Det
        '
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnCount = 5
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.Controls.Add(Me.Tsp_Barra_Operadores, 1, 0)
        Me.Tlp_Cnf_Layer_Rules_Det.Controls.Add(Me.Dwg_Columns, 0, 0)
        Me.Tlp_Cnf_Layer_Rules_Det.Controls.Add(Me.Dwg_Cnf_Layer_Rules_Det, 4, 0)
        Me.Tlp_Cnf_Layer_Rules_Det.Controls.Add(Me.Tsp_Barra_Sub_Opcoes, 3, 0)
        Me.Tlp_Cnf_Layer_Rules_Det.Controls.Add(Me.Dwg_Values, 2, 0)
        Me.Tlp_Cnf_Layer_Rules_Det.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer_Rules_Det.Location = New System.Drawing.Point(3, 19)
        Me.Tlp_Cnf_Layer_Rules_Det.Name = "Tlp_Cnf_Layer_Rules_Det"
        Me.Tlp_Cnf_Layer_Rules_Det.RowCount = 1
        Me.Tlp_Cnf_Layer_Rules_Det.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 343.0!))
        Me.Tlp_Cnf_Layer_Rules_Det.Size = New System.Drawing.Size(903, 343)
        Me.Tlp_Cnf_Layer_Rules_Det.TabIndex = 0
        '
        'Tsp_Barra_Operadores
        '
        Me.Tsp_Barra_Operadores.BackColor = System.Drawing.SystemColors.Control
        Me.Tsp_Barra_Operadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tsp_Barra_Operadores.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Operadores.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Operadores.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Operadores_Tsb_Carregar, Me.ToolStripSeparator1, Me.Tsp_Barra_Operadores_Tsb_Igual, Me.Tsp_Barra_Operadores_Tsb_Diferente, Me.ToolStripSeparator2, Me.Tsp_Barra_Operadores_Tsb_Maior_Igual, Me.Tsp_Barra_Operadores_Tsb_Menor_Igual})
        Me.Tsp_Barra_Operadores.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Tsp_Barra_Operadores.Location = New System.Drawing.Point(220, 80)
        Me.Tsp_Barra_Operadores.Margin = New System.Windows.Forms.Padding(0, 80, 0, 80)
        Me.Tsp_Barra_Operadores.Name = "Tsp_Barra_Operadores"
        Me.Tsp_Barra_Operadores.Size = New System.Drawing.Size(52, 183)
        Me.Tsp_Barra_Operadores.TabIndex = 1
        Me.Tsp_Barra_Operadores.Text = "Barra de Opções Unidade Transformador"
        '
        'Tsp_Barra_Operadores_Tsb_Carregar
        '
        Me.Tsp_Barra_Operadores_Tsb_Carregar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Operadores_Tsb_Carregar.Image = My.Resources.Resources._22
        Me.Tsp_Barra_Operadores_Tsb_Carregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Operadores_Tsb_Carregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Operadores_Tsb_Carregar.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Operadores_Tsb_Carregar.Name = "Tsp_Barra_Operadores_Tsb_Carregar"
        Me.Tsp_Barra_Operadores_Tsb_Carregar.Size = New System.Drawing.Size(49, 20)
        Me.Tsp_Barra_Operadores_Tsb_Carregar.Text = "Carregar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(50, 6)
        '
        'Tsp_Barra_Operadores_Tsb_Igual
        '
        Me.Tsp_Barra_Operadores_Tsb_Igual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsp_Barra_Operadores_Tsb_Igual.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Operadores_Tsb_Igual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Operadores_Tsb_Igual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Operadores_Tsb_Igual.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Operadores_Tsb_Igual.Name = "Tsp_Barra_Operadores_Tsb_Igual"
        Me.Tsp_Barra_Operadores_Tsb_Igual.Size = New System.Drawing.Size(49, 22)
        Me.Tsp_Barra_Operadores_Tsb_Igual.Text = "="
        Me.Tsp_Barra_Operadores_Tsb_Igual.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Tsp_Barra_Operadores_Tsb_Igual.ToolTipText = "Igual"
        '
        'Tsp_Barra_Operadores_Tsb_Diferente
        '
        Me.Tsp_Barra_Operadores_Tsb_Diferente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsp_Barra_Operadores_Tsb_Diferente.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Operadores_Tsb_Diferente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Operadores_Tsb_Diferente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Operadores_Tsb_Diferente.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Operadores_Tsb_Diferente.Name = "Tsp_Barra_Operadores_Tsb_Diferente"
        Me.Tsp_Barra_Operadores_Tsb_Diferente.Size = New System.Drawing.Size(49, 22)
        Me.Tsp_Barra_Operadores_Tsb_Diferente.Text = "<>"
        Me.Tsp_Barra_Operadores_Tsb_Diferente.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Tsp_Barra_Operadores_Tsb_Diferente.ToolTipText = "Diferente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(50, 6)
        '
        'Tsp_Barra_Operadores_Tsb_Maior_Igual
        '
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.Name = "Tsp_Barra_Operadores_Tsb_Maior_Igual"
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.Size = New System.Drawing.Size(49, 22)
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.Text = ">="
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Tsp_Barra_Operadores_Tsb_Maior_Igual.ToolTipText = "Maior e Igual"
        '
        'Tsp_Barra_Operadores_Tsb_Menor_Igual
        '
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.Name = "Tsp_Barra_Operadores_Tsb_Menor_Igual"
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.Size = New System.Drawing.Size(49, 22)
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.Text = "<="
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Tsp_Barra_Operadores_Tsb_Menor_Igual.ToolTipText = "Menor e Igual"
        '
        'Dwg_Columns
        '
        Me.Dwg_Columns.AllowUserToOrderColumns = True
        Me.Dwg_Columns.AllowUserToResizeRows = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Columns.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.Dwg_Columns.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Columns.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Columns.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Columns.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.Dwg_Columns.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Columns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Columns.EnableHeadersVisualStyles = False
        Me.Dwg_Columns.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Columns.Location = New System.Drawing.Point(3, 3)
        Me.Dwg_Columns.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Dwg_Columns.MultiSelect = False
        Me.Dwg_Columns.Name = "Dwg_Columns"
        Me.Dwg_Columns.ReadOnly = True
        Me.Dwg_Columns.RowHeadersVisible = False
        Me.Dwg_Columns.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Columns.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Columns.ShowCellToolTips = False
        Me.Dwg_Columns.Size = New System.Drawing.Size(214, 334)
        Me.Dwg_Columns.TabIndex = 0
        Me.Dwg_Columns.TabStop = False
        '
        'Dwg_Cnf_Layer_Rules_Det
        '
        Me.Dwg_Cnf_Layer_Rules_Det.AllowUserToOrderColumns = True
        Me.Dwg_Cnf_Layer_Rules_Det.AllowUserToResizeRows = False
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Cnf_Layer_Rules_Det.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle33
        Me.Dwg_Cnf_Layer_Rules_Det.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Cnf_Layer_Rules_Det.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Cnf_Layer_Rules_Det.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Cnf_Layer_Rules_Det.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.Dwg_Cnf_Layer_Rules_Det.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Cnf_Layer_Rules_Det.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Cnf_Layer_Rules_Det.EnableHeadersVisualStyles = False
        Me.Dwg_Cnf_Layer_Rules_Det.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Cnf_Layer_Rules_Det.Location = New System.Drawing.Point(547, 3)
        Me.Dwg_Cnf_Layer_Rules_Det.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Dwg_Cnf_Layer_Rules_Det.Name = "Dwg_Cnf_Layer_Rules_Det"
        Me.Dwg_Cnf_Layer_Rules_Det.ReadOnly = True
        Me.Dwg_Cnf_Layer_Rules_Det.RowHeadersVisible = False
        Me.Dwg_Cnf_Layer_Rules_Det.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Cnf_Layer_Rules_Det.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Cnf_Layer_Rules_Det.ShowCellToolTips = False
        Me.Dwg_Cnf_Layer_Rules_Det.Size = New System.Drawing.Size(353, 334)
        Me.Dwg_Cnf_Layer_Rules_Det.TabIndex = 4
        Me.Dwg_Cnf_Layer_Rules_Det.TabStop = False
        '
        'Tsp_Barra_Sub_Opcoes
        '
        Me.Tsp_Barra_Sub_Opcoes.BackColor = System.Drawing.SystemColors.Control
        Me.Tsp_Barra_Sub_Opcoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tsp_Barra_Sub_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Sub_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Sub_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir, Me.Tsp_Barra_Sub_Opcoes_Tss_Separator1, Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir})
        Me.Tsp_Barra_Sub_Opcoes.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Tsp_Barra_Sub_Opcoes.Location = New System.Drawing.Point(492, 80)
        Me.Tsp_Barra_Sub_Opcoes.Margin = New System.Windows.Forms.Padding(0, 80, 0, 80)
        Me.Tsp_Barra_Sub_Opcoes.Name = "Tsp_Barra_Sub_Opcoes"
        Me.Tsp_Barra_Sub_Opcoes.Size = New System.Drawing.Size(52, 183)
        Me.Tsp_Barra_Sub_Opcoes.TabIndex = 3
        Me.Tsp_Barra_Sub_Opcoes.Text = "Barra de Opções Unidade Transformador"
        '
        'Tsp_Barra_Sub_Opcoes_Tsb_Incluir
        '
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Name = "Tsp_Barra_Sub_Opcoes_Tsb_Incluir"
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Size = New System.Drawing.Size(49, 36)
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Incluir.Text = "Adicionar"
        '
        'Tsp_Barra_Sub_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Sub_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Sub_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Sub_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(50, 6)
        '
        'Tsp_Barra_Sub_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Sub_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(49, 36)
        Me.Tsp_Barra_Sub_Opcoes_Tsb_Excluir.Text = "Remover"
        '
        'Dwg_Values
        '
        Me.Dwg_Values.AllowUserToOrderColumns = True
        Me.Dwg_Values.AllowUserToResizeRows = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Values.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.Dwg_Values.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Values.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Values.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Values.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.Dwg_Values.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dwg_Values.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dwg_Values.EnableHeadersVisualStyles = False
        Me.Dwg_Values.GridColor = System.Drawing.SystemColors.Window
        Me.Dwg_Values.Location = New System.Drawing.Point(275, 3)
        Me.Dwg_Values.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Dwg_Values.MultiSelect = False
        Me.Dwg_Values.Name = "Dwg_Values"
        Me.Dwg_Values.ReadOnly = True
        Me.Dwg_Values.RowHeadersVisible = False
        Me.Dwg_Values.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dwg_Values.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dwg_Values.ShowCellToolTips = False
        Me.Dwg_Values.Size = New System.Drawing.Size(214, 334)
        Me.Dwg_Values.TabIndex = 2
        Me.Dwg_Values.TabStop = False
        '
        'Pnl_Cnf_Layer_Rules_Det
        '
        Me.Pnl_Cnf_Layer_Rules_Det.Controls.Add(Me.Txt_Id_Column_Name)
        Me.Pnl_Cnf_Layer_Rules_Det.Controls.Add(Me.Txt_Operador)
        Me.Pnl_Cnf_Layer_Rules_Det.Controls.Add(Me.Txt_Column_Name)
        Me.Pnl_Cnf_Layer_Rules_Det.Controls.Add(Me.Txt_Id_Cnf_Layer_Rules)
        Me.Pnl_Cnf_Layer_Rules_Det.Controls.Add(Me.Txt_Ds_Cnf_Layer_Rules)
        Me.Pnl_Cnf_Layer_Rules_Det.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pnl_Cnf_Layer_Rules_Det.Location = New System.Drawing.Point(3, 362)
        Me.Pnl_Cnf_Layer_Rules_Det.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl_Cnf_Layer_Rules_Det.Name = "Pnl_Cnf_Layer_Rules_Det"
        Me.Pnl_Cnf_Layer_Rules_Det.Size = New System.Drawing.Size(903, 24)
        Me.Pnl_Cnf_Layer_Rules_Det.TabIndex = 0
        '
        'Txt_Id_Column_Name
        '
        Me.Txt_Id_Column_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Id_Column_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Id_Column_Name.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Column_Name.Location = New System.Drawing.Point(811, 4)
        Me.Txt_Id_Column_Name.MaxLength = 255
        Me.Txt_Id_Column_Name.Name = "Txt_Id_Column_Name"
        Me.Txt_Id_Column_Name.ReadOnly = True
        Me.Txt_Id_Column_Name.Size = New System.Drawing.Size(89, 16)
        Me.Txt_Id_Column_Name.TabIndex = 7
        Me.Txt_Id_Column_Name.TabStop = False
        '
        'Txt_Operador
        '
        Me.Txt_Operador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Operador.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Operador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Operador.Location = New System.Drawing.Point(784, 4)
        Me.Txt_Operador.MaxLength = 2
        Me.Txt_Operador.Name = "Txt_Operador"
        Me.Txt_Operador.ReadOnly = True
        Me.Txt_Operador.Size = New System.Drawing.Size(24, 16)
        Me.Txt_Operador.TabIndex = 8
        Me.Txt_Operador.TabStop = False
        Me.Txt_Operador.Text = "="
        Me.Txt_Operador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Column_Name
        '
        Me.Txt_Column_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Column_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Column_Name.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Column_Name.Location = New System.Drawing.Point(3, 4)
        Me.Txt_Column_Name.MaxLength = 255
        Me.Txt_Column_Name.Name = "Txt_Column_Name"
        Me.Txt_Column_Name.ReadOnly = True
        Me.Txt_Column_Name.Size = New System.Drawing.Size(778, 16)
        Me.Txt_Column_Name.TabIndex = 6
        Me.Txt_Column_Name.TabStop = False
        Me.Txt_Column_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Id_Cnf_Layer_Rules
        '
        Me.Txt_Id_Cnf_Layer_Rules.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Id_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnf_Layer_Rules.Location = New System.Drawing.Point(3, 4)
        Me.Txt_Id_Cnf_Layer_Rules.MaxLength = 20
        Me.Txt_Id_Cnf_Layer_Rules.Name = "Txt_Id_Cnf_Layer_Rules"
        Me.Txt_Id_Cnf_Layer_Rules.ReadOnly = True
        Me.Txt_Id_Cnf_Layer_Rules.Size = New System.Drawing.Size(33, 16)
        Me.Txt_Id_Cnf_Layer_Rules.TabIndex = 2
        Me.Txt_Id_Cnf_Layer_Rules.TabStop = False
        Me.Txt_Id_Cnf_Layer_Rules.Text = "0"
        Me.Txt_Id_Cnf_Layer_Rules.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Id_Cnf_Layer_Rules.Visible = False
        '
        'Txt_Ds_Cnf_Layer_Rules
        '
        Me.Txt_Ds_Cnf_Layer_Rules.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Ds_Cnf_Layer_Rules.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Cnf_Layer_Rules.Location = New System.Drawing.Point(42, 4)
        Me.Txt_Ds_Cnf_Layer_Rules.MaxLength = 255
        Me.Txt_Ds_Cnf_Layer_Rules.Name = "Txt_Ds_Cnf_Layer_Rules"
        Me.Txt_Ds_Cnf_Layer_Rules.ReadOnly = True
        Me.Txt_Ds_Cnf_Layer_Rules.Size = New System.Drawing.Size(33, 16)
        Me.Txt_Ds_Cnf_Layer_Rules.TabIndex = 5
        Me.Txt_Ds_Cnf_Layer_Rules.TabStop = False
        Me.Txt_Ds_Cnf_Layer_Rules.Visible = False
        '
        'Frm_Cadastro_Cnf_Layer_Rules
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 592)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Rules_Det)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Rules)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(949, 631)
        Me.Name = "Frm_Cadastro_Cnf_Layer_Rules"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Regras das Camadas"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Cnf_Layer_Rules.ResumeLayout(False)
        Me.Gbx_Cnf_Layer_Rules.PerformLayout()
        Me.Gbx_Cnf_Layer_Rules_Det.ResumeLayout(False)
        Me.Tlp_Cnf_Layer_Rules_Det.ResumeLayout(False)
        Me.Tlp_Cnf_Layer_Rules_Det.PerformLayout()
        Me.Tsp_Barra_Operadores.ResumeLayout(False)
        Me.Tsp_Barra_Operadores.PerformLayout()
        CType(Me.Dwg_Columns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dwg_Cnf_Layer_Rules_Det, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tsp_Barra_Sub_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Sub_Opcoes.PerformLayout()
        CType(Me.Dwg_Values, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Cnf_Layer_Rules_Det.ResumeLayout(False)
        Me.Pnl_Cnf_Layer_Rules_Det.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Primeiro As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Anterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Proximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gbx_Cnf_Layer_Rules As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Ativo As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao As System.Windows.Forms.Label
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cnf_Layer As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ult_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Gbx_Cnf_Layer_Rules_Det As System.Windows.Forms.GroupBox
    Friend WithEvents Tlp_Cnf_Layer_Rules_Det As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Pnl_Cnf_Layer_Rules_Det As System.Windows.Forms.Panel
    Friend WithEvents Tsp_Barra_Sub_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Sub_Opcoes_Tsb_Incluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Sub_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Sub_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Dwg_Cnf_Layer_Rules_Det As System.Windows.Forms.DataGridView
    Friend WithEvents Tsp_Barra_Operadores As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Operadores_Tsb_Igual As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Operadores_Tsb_Diferente As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Operadores_Tsb_Maior_Igual As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Operadores_Tsb_Menor_Igual As System.Windows.Forms.ToolStripButton
    Friend WithEvents Dwg_Columns As System.Windows.Forms.DataGridView
    Friend WithEvents Dwg_Values As System.Windows.Forms.DataGridView
    Friend WithEvents Tsp_Barra_Operadores_Tsb_Carregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_Ds_Cnf_Layer_Rules As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Cnf_Layer_Rules As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Id_Column_Name As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Column_Name As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Operador As System.Windows.Forms.TextBox
End Class
