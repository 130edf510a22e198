<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Cadastro_Cnf_Layer_Criterions
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Operator_Like = New System.Windows.Forms.Button()
        Me.Btn_Operator_Less_Equal = New System.Windows.Forms.Button()
        Me.Btn_Operator_Or = New System.Windows.Forms.Button()
        Me.Btn_Operator_Between = New System.Windows.Forms.Button()
        Me.Btn_Operator_And = New System.Windows.Forms.Button()
        Me.Btn_Operator_ParClose = New System.Windows.Forms.Button()
        Me.Btn_Operator_Less_Than = New System.Windows.Forms.Button()
        Me.Btn_Operator_Different = New System.Windows.Forms.Button()
        Me.Btn_Operator_Bigger_Equal = New System.Windows.Forms.Button()
        Me.Btn_Operator_Equal = New System.Windows.Forms.Button()
        Me.Btn_Operator_Bigger_Then = New System.Windows.Forms.Button()
        Me.Btn_Operator_ParOpen = New System.Windows.Forms.Button()
        Me.Btn_Clear_Filter = New System.Windows.Forms.Button()
        Me.Btn_Undo_Filter = New System.Windows.Forms.Button()
        Me.Btn_Add_Filter = New System.Windows.Forms.Button()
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
        Me.Gbx_Layer = New System.Windows.Forms.GroupBox()
        Me.Lbl_Cnf_Layer = New System.Windows.Forms.Label()
        Me.Txt_Id_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Cnf_Layer = New System.Windows.Forms.TextBox()
        Me.Chk_Ativo = New System.Windows.Forms.CheckBox()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Gbx_Cnf_Layer_Criterions = New System.Windows.Forms.GroupBox()
        Me.Tlp_Cnf_Layer = New System.Windows.Forms.TableLayoutPanel()
        Me.Txt_Filter = New System.Windows.Forms.TextBox()
        Me.Tlp_Cnf_Layer_Criterions = New System.Windows.Forms.TableLayoutPanel()
        Me.Dwg_Columns = New System.Windows.Forms.DataGridView()
        Me.Tlp_Cnf_Layer_Criterions_Actions = New System.Windows.Forms.TableLayoutPanel()
        Me.Tlp_Cnf_Layer_Criterions_Buttons = New System.Windows.Forms.TableLayoutPanel()
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons = New System.Windows.Forms.TableLayoutPanel()
        Me.Pnl_Value_Text = New System.Windows.Forms.Panel()
        Me.Lbl_Value_Text = New System.Windows.Forms.Label()
        Me.Txt_Value_Text = New System.Windows.Forms.TextBox()
        Me.Pnl_True_False = New System.Windows.Forms.Panel()
        Me.Rbt_False = New System.Windows.Forms.RadioButton()
        Me.Rbt_True = New System.Windows.Forms.RadioButton()
        Me.Pnl_Value_DateTime = New System.Windows.Forms.Panel()
        Me.Lbl_Value_DateTime = New System.Windows.Forms.Label()
        Me.Dtp_Value = New System.Windows.Forms.DateTimePicker()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Layer.SuspendLayout()
        Me.Gbx_Cnf_Layer_Criterions.SuspendLayout()
        Me.Tlp_Cnf_Layer.SuspendLayout()
        Me.Tlp_Cnf_Layer_Criterions.SuspendLayout()
        CType(Me.Dwg_Columns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tlp_Cnf_Layer_Criterions_Actions.SuspendLayout()
        Me.Tlp_Cnf_Layer_Criterions_Buttons.SuspendLayout()
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.SuspendLayout()
        Me.Pnl_Value_Text.SuspendLayout()
        Me.Pnl_True_False.SuspendLayout()
        Me.Pnl_Value_DateTime.SuspendLayout()
        Me.SuspendLayout()
        'Ttp_TextoAjuda
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        'Btn_Operator_Like
        Me.Btn_Operator_Like.AutoSize = True
        Me.Btn_Operator_Like.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Like.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Like.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Operator_Like.Location = New System.Drawing.Point(160, 82)
        Me.Btn_Operator_Like.Name = "Btn_Operator_Like"
        Me.Btn_Operator_Like.Size = New System.Drawing.Size(46, 34)
        Me.Btn_Operator_Like.TabIndex = 11
        Me.Btn_Operator_Like.Text = "^"
        Me.Btn_Operator_Like.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Like, "Que contêm ...")
        Me.Btn_Operator_Like.UseVisualStyleBackColor = True
        'Btn_Operator_Less_Equal
        Me.Btn_Operator_Less_Equal.AutoSize = True
        Me.Btn_Operator_Less_Equal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Less_Equal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Less_Equal.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Less_Equal.Location = New System.Drawing.Point(56, 43)
        Me.Btn_Operator_Less_Equal.Name = "Btn_Operator_Less_Equal"
        Me.Btn_Operator_Less_Equal.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_Less_Equal.TabIndex = 5
        Me.Btn_Operator_Less_Equal.Text = "<="
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Less_Equal, "Menor e Igual a ...")
        Me.Btn_Operator_Less_Equal.UseVisualStyleBackColor = True
        'Btn_Operator_Or
        Me.Btn_Operator_Or.AutoSize = True
        Me.Btn_Operator_Or.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Or.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Or.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Operator_Or.Location = New System.Drawing.Point(160, 43)
        Me.Btn_Operator_Or.Name = "Btn_Operator_Or"
        Me.Btn_Operator_Or.Size = New System.Drawing.Size(46, 32)
        Me.Btn_Operator_Or.TabIndex = 7
        Me.Btn_Operator_Or.Text = "OU"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Or, "... OU ...")
        Me.Btn_Operator_Or.UseVisualStyleBackColor = True
        'Btn_Operator_Between
        Me.Btn_Operator_Between.AutoSize = True
        Me.Btn_Operator_Between.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Between.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Between.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Between.Location = New System.Drawing.Point(108, 82)
        Me.Btn_Operator_Between.Name = "Btn_Operator_Between"
        Me.Btn_Operator_Between.Size = New System.Drawing.Size(45, 34)
        Me.Btn_Operator_Between.TabIndex = 10
        Me.Btn_Operator_Between.Text = "[]"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Between, "Entre ...")
        Me.Btn_Operator_Between.UseVisualStyleBackColor = True
        'Btn_Operator_And
        Me.Btn_Operator_And.AutoSize = True
        Me.Btn_Operator_And.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_And.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_And.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Operator_And.Location = New System.Drawing.Point(160, 4)
        Me.Btn_Operator_And.Name = "Btn_Operator_And"
        Me.Btn_Operator_And.Size = New System.Drawing.Size(46, 32)
        Me.Btn_Operator_And.TabIndex = 3
        Me.Btn_Operator_And.Text = "E"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_And, "... E ...")
        Me.Btn_Operator_And.UseVisualStyleBackColor = True
        'Btn_Operator_ParClose
        Me.Btn_Operator_ParClose.AutoSize = True
        Me.Btn_Operator_ParClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_ParClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_ParClose.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_ParClose.Location = New System.Drawing.Point(108, 43)
        Me.Btn_Operator_ParClose.Name = "Btn_Operator_ParClose"
        Me.Btn_Operator_ParClose.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_ParClose.TabIndex = 6
        Me.Btn_Operator_ParClose.Text = ")"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_ParClose, "Fecha parênteses")
        Me.Btn_Operator_ParClose.UseVisualStyleBackColor = True
        'Btn_Operator_Less_Than
        Me.Btn_Operator_Less_Than.AutoSize = True
        Me.Btn_Operator_Less_Than.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Less_Than.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Less_Than.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Less_Than.Location = New System.Drawing.Point(56, 4)
        Me.Btn_Operator_Less_Than.Name = "Btn_Operator_Less_Than"
        Me.Btn_Operator_Less_Than.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_Less_Than.TabIndex = 1
        Me.Btn_Operator_Less_Than.Text = "<"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Less_Than, "Menor que ...")
        Me.Btn_Operator_Less_Than.UseVisualStyleBackColor = True
        'Btn_Operator_Different
        Me.Btn_Operator_Different.AutoSize = True
        Me.Btn_Operator_Different.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Different.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Different.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Different.Location = New System.Drawing.Point(56, 82)
        Me.Btn_Operator_Different.Name = "Btn_Operator_Different"
        Me.Btn_Operator_Different.Size = New System.Drawing.Size(45, 34)
        Me.Btn_Operator_Different.TabIndex = 9
        Me.Btn_Operator_Different.Text = "<>"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Different, "Dirente de ...")
        Me.Btn_Operator_Different.UseVisualStyleBackColor = True
        'Btn_Operator_Bigger_Equal
        Me.Btn_Operator_Bigger_Equal.AutoSize = True
        Me.Btn_Operator_Bigger_Equal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Bigger_Equal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Bigger_Equal.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Bigger_Equal.Location = New System.Drawing.Point(4, 43)
        Me.Btn_Operator_Bigger_Equal.Name = "Btn_Operator_Bigger_Equal"
        Me.Btn_Operator_Bigger_Equal.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_Bigger_Equal.TabIndex = 4
        Me.Btn_Operator_Bigger_Equal.Text = ">="
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Bigger_Equal, "Maior e Igual a ...")
        Me.Btn_Operator_Bigger_Equal.UseVisualStyleBackColor = True
        'Btn_Operator_Equal
        Me.Btn_Operator_Equal.AutoSize = True
        Me.Btn_Operator_Equal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Equal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Equal.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Equal.Location = New System.Drawing.Point(4, 82)
        Me.Btn_Operator_Equal.Name = "Btn_Operator_Equal"
        Me.Btn_Operator_Equal.Size = New System.Drawing.Size(45, 34)
        Me.Btn_Operator_Equal.TabIndex = 8
        Me.Btn_Operator_Equal.Text = "="
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Equal, "Igual a ...")
        Me.Btn_Operator_Equal.UseVisualStyleBackColor = True
        'Btn_Operator_Bigger_Then
        Me.Btn_Operator_Bigger_Then.AutoSize = True
        Me.Btn_Operator_Bigger_Then.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_Bigger_Then.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_Bigger_Then.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_Bigger_Then.Location = New System.Drawing.Point(4, 4)
        Me.Btn_Operator_Bigger_Then.Name = "Btn_Operator_Bigger_Then"
        Me.Btn_Operator_Bigger_Then.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_Bigger_Then.TabIndex = 0
        Me.Btn_Operator_Bigger_Then.Text = ">"
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_Bigger_Then, "Maior que ...")
        Me.Btn_Operator_Bigger_Then.UseVisualStyleBackColor = True
        'Btn_Operator_ParOpen
        Me.Btn_Operator_ParOpen.AutoSize = True
        Me.Btn_Operator_ParOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Operator_ParOpen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Operator_ParOpen.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Operator_ParOpen.Location = New System.Drawing.Point(108, 4)
        Me.Btn_Operator_ParOpen.Name = "Btn_Operator_ParOpen"
        Me.Btn_Operator_ParOpen.Size = New System.Drawing.Size(45, 32)
        Me.Btn_Operator_ParOpen.TabIndex = 2
        Me.Btn_Operator_ParOpen.Text = "("
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Operator_ParOpen, "Abre parênteses")
        Me.Btn_Operator_ParOpen.UseVisualStyleBackColor = True
        'Btn_Clear_Filter
        Me.Btn_Clear_Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Clear_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Clear_Filter.Image = My.Resources.Resources.remove16x16
        Me.Btn_Clear_Filter.Location = New System.Drawing.Point(72, 3)
        Me.Btn_Clear_Filter.Name = "Btn_Clear_Filter"
        Me.Btn_Clear_Filter.Size = New System.Drawing.Size(64, 31)
        Me.Btn_Clear_Filter.TabIndex = 1
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Clear_Filter, "Limpar")
        Me.Btn_Clear_Filter.UseVisualStyleBackColor = True
        'Btn_Undo_Filter
        Me.Btn_Undo_Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Undo_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Undo_Filter.Image = My.Resources.Resources.restore_red16x16
        Me.Btn_Undo_Filter.Location = New System.Drawing.Point(3, 3)
        Me.Btn_Undo_Filter.Name = "Btn_Undo_Filter"
        Me.Btn_Undo_Filter.Size = New System.Drawing.Size(63, 31)
        Me.Btn_Undo_Filter.TabIndex = 0
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Undo_Filter, "Desfazer")
        Me.Btn_Undo_Filter.UseVisualStyleBackColor = True
        'Btn_Add_Filter
        Me.Btn_Add_Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Btn_Add_Filter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Add_Filter.Image = My.Resources.Resources.add_azul16x16
        Me.Btn_Add_Filter.Location = New System.Drawing.Point(142, 3)
        Me.Btn_Add_Filter.Name = "Btn_Add_Filter"
        Me.Btn_Add_Filter.Size = New System.Drawing.Size(65, 31)
        Me.Btn_Add_Filter.TabIndex = 2
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Add_Filter, "Adiciona")
        Me.Btn_Add_Filter.UseVisualStyleBackColor = True
        'Btn_Localiza_Cnf_Layer
        Me.Btn_Localiza_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Cnf_Layer.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Cnf_Layer.Location = New System.Drawing.Point(211, 51)
        Me.Btn_Localiza_Cnf_Layer.Name = "Btn_Localiza_Cnf_Layer"
        Me.Btn_Localiza_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Cnf_Layer.TabIndex = 5
        Me.Btn_Localiza_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Cnf_Layer, "Localiza")
        Me.Btn_Localiza_Cnf_Layer.UseVisualStyleBackColor = True
        'Btn_Reg_Pri_Cnf_Layer
        Me.Btn_Reg_Pri_Cnf_Layer.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Cnf_Layer.Location = New System.Drawing.Point(234, 51)
        Me.Btn_Reg_Pri_Cnf_Layer.Name = "Btn_Reg_Pri_Cnf_Layer"
        Me.Btn_Reg_Pri_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Cnf_Layer.TabIndex = 6
        Me.Btn_Reg_Pri_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Cnf_Layer, "Primeiro Registro")
        Me.Btn_Reg_Pri_Cnf_Layer.UseVisualStyleBackColor = True
        'Btn_Reg_Ant_Cnf_Layer
        Me.Btn_Reg_Ant_Cnf_Layer.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Cnf_Layer.Location = New System.Drawing.Point(257, 51)
        Me.Btn_Reg_Ant_Cnf_Layer.Name = "Btn_Reg_Ant_Cnf_Layer"
        Me.Btn_Reg_Ant_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Cnf_Layer.TabIndex = 7
        Me.Btn_Reg_Ant_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Cnf_Layer, "Registro Anterior")
        Me.Btn_Reg_Ant_Cnf_Layer.UseVisualStyleBackColor = True
        'Btn_Reg_Prox_Cnf_Layer
        Me.Btn_Reg_Prox_Cnf_Layer.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Cnf_Layer.Location = New System.Drawing.Point(280, 51)
        Me.Btn_Reg_Prox_Cnf_Layer.Name = "Btn_Reg_Prox_Cnf_Layer"
        Me.Btn_Reg_Prox_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Cnf_Layer.TabIndex = 8
        Me.Btn_Reg_Prox_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Cnf_Layer, "Próximo Registro")
        Me.Btn_Reg_Prox_Cnf_Layer.UseVisualStyleBackColor = True
        'Btn_Reg_Ult_Cnf_Layer
        Me.Btn_Reg_Ult_Cnf_Layer.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Cnf_Layer.Location = New System.Drawing.Point(303, 51)
        Me.Btn_Reg_Ult_Cnf_Layer.Name = "Btn_Reg_Ult_Cnf_Layer"
        Me.Btn_Reg_Ult_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Cnf_Layer.TabIndex = 9
        Me.Btn_Reg_Ult_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Cnf_Layer, "Último Registro")
        Me.Btn_Reg_Ult_Cnf_Layer.UseVisualStyleBackColor = True
        'Btn_Cadastro_Cnf_Layer
        Me.Btn_Cadastro_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Cnf_Layer.Image = My.Resources.Resources.add16x16
        Me.Btn_Cadastro_Cnf_Layer.Location = New System.Drawing.Point(326, 51)
        Me.Btn_Cadastro_Cnf_Layer.Name = "Btn_Cadastro_Cnf_Layer"
        Me.Btn_Cadastro_Cnf_Layer.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Cnf_Layer.TabIndex = 10
        Me.Btn_Cadastro_Cnf_Layer.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Cnf_Layer, "Cadastro")
        Me.Btn_Cadastro_Cnf_Layer.UseVisualStyleBackColor = True
        'Tsp_Barra_Opcoes
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Localizar, Me.Tsp_Barra_Opcoes_Tss_Separator3, Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior, Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(931, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        'Tsp_Barra_Opcoes_Tsb_Novo
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ToolTipText = "Novo (Alt + N ou F2)"
        'Tsp_Barra_Opcoes_Tsb_Salvar
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ToolTipText = "Salvar (Alt + S ou F6)"
        'Tsp_Barra_Opcoes_Tsb_Fechar
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ToolTipText = "Fechar (Alt + F ou ESC)"
        'Tsp_Barra_Opcoes_Tss_Separator1
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        'Tsp_Barra_Opcoes_Tsb_Excluir
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Text = "&Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ToolTipText = "Excluir (Alt + E ou F8)"
        'Tsp_Barra_Opcoes_Tss_Separator2
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Name = "Tsp_Barra_Opcoes_Tss_Separator2"
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        'Tsp_Barra_Opcoes_Tsb_Localizar
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Image = My.Resources.Resources.search
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Name = "Tsp_Barra_Opcoes_Tsb_Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Text = "&Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ToolTipText = "Localizar (Alt + L ou F3)"
        'Tsp_Barra_Opcoes_Tss_Separator3
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Name = "Tsp_Barra_Opcoes_Tss_Separator3"
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Size = New System.Drawing.Size(6, 54)
        'Tsp_Barra_Opcoes_Tsb_Primeiro
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Image = My.Resources.Resources.seta_primeiro32x32
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Name = "Tsp_Barra_Opcoes_Tsb_Primeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Text = "P&rimeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ToolTipText = "Primeiro (CTRL + Seta Cima)"
        'Tsp_Barra_Opcoes_Tsb_Anterior
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Image = My.Resources.Resources.seta_anterior32x32
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Name = "Tsp_Barra_Opcoes_Tsb_Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Text = "&Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ToolTipText = "Anterior (CTRL + Seta Esqueda)"
        'Tsp_Barra_Opcoes_Tsb_Proximo
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Image = My.Resources.Resources.seta_proximo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Name = "Tsp_Barra_Opcoes_Tsb_Proximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Text = "Pró&ximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ToolTipText = "Próximo (CTRL + Seta Direita)"
        'Tsp_Barra_Opcoes_Tsb_Ultimo
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Image = My.Resources.Resources.seta_ultimo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Name = "Tsp_Barra_Opcoes_Tsb_Ultimo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Text = "Úl&timo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ToolTipText = "Último (CTRL + Seta Baixo)"
        'Sts_Barra_Situacao
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 586)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(931, 22)
        Me.Sts_Barra_Situacao.TabIndex = 3
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        'Sts_Barra_Situacao_Tssl_Data_Cadastro
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Name = "Sts_Barra_Situacao_Tssl_Data_Cadastro"
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Size = New System.Drawing.Size(140, 17)
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Text = "Cadastrado em:__/__/____"
        'Sts_Barra_Situacao_Tssl_Ultima_Movimentacao
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Name = "Sts_Barra_Situacao_Tssl_Ultima_Movimentacao"
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Size = New System.Drawing.Size(128, 17)
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Text = "Última Movimentação:"
        'Sts_Barra_Situacao_Tssl_Usuario_Data
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Name = "Sts_Barra_Situacao_Tssl_Usuario_Data"
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Size = New System.Drawing.Size(0, 17)
        'Gbx_Layer
        Me.Gbx_Layer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Layer.Controls.Add(Me.Lbl_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Txt_Id_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Txt_Ds_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Localiza_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Reg_Pri_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Reg_Ant_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Reg_Prox_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Reg_Ult_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Btn_Cadastro_Cnf_Layer)
        Me.Gbx_Layer.Controls.Add(Me.Chk_Ativo)
        Me.Gbx_Layer.Controls.Add(Me.Txt_Id)
        Me.Gbx_Layer.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Layer.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Layer.Name = "Gbx_Layer"
        Me.Gbx_Layer.Size = New System.Drawing.Size(909, 85)
        Me.Gbx_Layer.TabIndex = 1
        Me.Gbx_Layer.TabStop = False
        Me.Gbx_Layer.Text = "Camada"
        'Lbl_Cnf_Layer
        Me.Lbl_Cnf_Layer.AutoSize = True
        Me.Lbl_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cnf_Layer.Location = New System.Drawing.Point(10, 55)
        Me.Lbl_Cnf_Layer.Name = "Lbl_Cnf_Layer"
        Me.Lbl_Cnf_Layer.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Cnf_Layer.TabIndex = 3
        Me.Lbl_Cnf_Layer.Text = "Camada:"
        Me.Lbl_Cnf_Layer.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_Id_Cnf_Layer
        Me.Txt_Id_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnf_Layer.Location = New System.Drawing.Point(77, 51)
        Me.Txt_Id_Cnf_Layer.MaxLength = 20
        Me.Txt_Id_Cnf_Layer.Name = "Txt_Id_Cnf_Layer"
        Me.Txt_Id_Cnf_Layer.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Cnf_Layer.TabIndex = 4
        Me.Txt_Id_Cnf_Layer.Text = "0"
        Me.Txt_Id_Cnf_Layer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Txt_Ds_Cnf_Layer
        Me.Txt_Ds_Cnf_Layer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ds_Cnf_Layer.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Cnf_Layer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Cnf_Layer.Location = New System.Drawing.Point(353, 51)
        Me.Txt_Ds_Cnf_Layer.MaxLength = 255
        Me.Txt_Ds_Cnf_Layer.Name = "Txt_Ds_Cnf_Layer"
        Me.Txt_Ds_Cnf_Layer.ReadOnly = True
        Me.Txt_Ds_Cnf_Layer.Size = New System.Drawing.Size(550, 23)
        Me.Txt_Ds_Cnf_Layer.TabIndex = 11
        Me.Txt_Ds_Cnf_Layer.TabStop = False
        'Chk_Ativo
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
        'Txt_Id
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(77, 22)
        Me.Txt_Id.MaxLength = 20
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id.TabIndex = 1
        Me.Txt_Id.Text = "0"
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Lbl_Id
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Gbx_Cnf_Layer_Criterions
        Me.Gbx_Cnf_Layer_Criterions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gbx_Cnf_Layer_Criterions.Controls.Add(Me.Tlp_Cnf_Layer)
        Me.Gbx_Cnf_Layer_Criterions.Location = New System.Drawing.Point(12, 148)
        Me.Gbx_Cnf_Layer_Criterions.Name = "Gbx_Cnf_Layer_Criterions"
        Me.Gbx_Cnf_Layer_Criterions.Size = New System.Drawing.Size(909, 437)
        Me.Gbx_Cnf_Layer_Criterions.TabIndex = 2
        Me.Gbx_Cnf_Layer_Criterions.TabStop = False
        Me.Gbx_Cnf_Layer_Criterions.Text = "Combinação de critérios"
        'Tlp_Cnf_Layer
        Me.Tlp_Cnf_Layer.ColumnCount = 1
        Me.Tlp_Cnf_Layer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer.Controls.Add(Me.Txt_Filter, 0, 1)
        Me.Tlp_Cnf_Layer.Controls.Add(Me.Tlp_Cnf_Layer_Criterions, 0, 0)
        Me.Tlp_Cnf_Layer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer.Location = New System.Drawing.Point(3, 19)
        Me.Tlp_Cnf_Layer.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Cnf_Layer.Name = "Tlp_Cnf_Layer"
        Me.Tlp_Cnf_Layer.RowCount = 2
        Me.Tlp_Cnf_Layer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 266.0!))
        Me.Tlp_Cnf_Layer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer.Size = New System.Drawing.Size(903, 415)
        Me.Tlp_Cnf_Layer.TabIndex = 0
        'Txt_Filter
        Me.Txt_Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txt_Filter.Location = New System.Drawing.Point(3, 269)
        Me.Txt_Filter.Multiline = True
        Me.Txt_Filter.Name = "Txt_Filter"
        Me.Txt_Filter.ReadOnly = True
        Me.Txt_Filter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Filter.Size = New System.Drawing.Size(897, 143)
        Me.Txt_Filter.TabIndex = 1
        'Tlp_Cnf_Layer_Criterions
        Me.Tlp_Cnf_Layer_Criterions.ColumnCount = 2
        Me.Tlp_Cnf_Layer_Criterions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 693.0!))
        Me.Tlp_Cnf_Layer_Criterions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer_Criterions.Controls.Add(Me.Dwg_Columns, 0, 0)
        Me.Tlp_Cnf_Layer_Criterions.Controls.Add(Me.Tlp_Cnf_Layer_Criterions_Actions, 1, 0)
        Me.Tlp_Cnf_Layer_Criterions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer_Criterions.Location = New System.Drawing.Point(0, 0)
        Me.Tlp_Cnf_Layer_Criterions.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Cnf_Layer_Criterions.Name = "Tlp_Cnf_Layer_Criterions"
        Me.Tlp_Cnf_Layer_Criterions.RowCount = 1
        Me.Tlp_Cnf_Layer_Criterions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer_Criterions.Size = New System.Drawing.Size(903, 266)
        Me.Tlp_Cnf_Layer_Criterions.TabIndex = 0
        'Dwg_Columns
        Me.Dwg_Columns.AllowUserToOrderColumns = True
        Me.Dwg_Columns.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dwg_Columns.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dwg_Columns.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Dwg_Columns.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Dwg_Columns.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.Dwg_Columns.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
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
        Me.Dwg_Columns.Size = New System.Drawing.Size(687, 257)
        Me.Dwg_Columns.TabIndex = 0
        Me.Dwg_Columns.TabStop = False
        'Tlp_Cnf_Layer_Criterions_Actions
        Me.Tlp_Cnf_Layer_Criterions_Actions.ColumnCount = 1
        Me.Tlp_Cnf_Layer_Criterions_Actions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.Controls.Add(Me.Tlp_Cnf_Layer_Criterions_Buttons, 0, 4)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Controls.Add(Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons, 0, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Controls.Add(Me.Pnl_Value_Text, 0, 1)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Controls.Add(Me.Pnl_True_False, 0, 2)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Controls.Add(Me.Pnl_Value_DateTime, 0, 3)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer_Criterions_Actions.Location = New System.Drawing.Point(693, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Cnf_Layer_Criterions_Actions.Name = "Tlp_Cnf_Layer_Criterions_Actions"
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowCount = 5
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions.Size = New System.Drawing.Size(210, 266)
        Me.Tlp_Cnf_Layer_Criterions_Actions.TabIndex = 1
        'Tlp_Cnf_Layer_Criterions_Buttons
        Me.Tlp_Cnf_Layer_Criterions_Buttons.ColumnCount = 3
        Me.Tlp_Cnf_Layer_Criterions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Cnf_Layer_Criterions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.Tlp_Cnf_Layer_Criterions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Controls.Add(Me.Btn_Add_Filter, 2, 0)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Controls.Add(Me.Btn_Clear_Filter, 1, 0)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Controls.Add(Me.Btn_Undo_Filter, 0, 0)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Location = New System.Drawing.Point(0, 230)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Name = "Tlp_Cnf_Layer_Criterions_Buttons"
        Me.Tlp_Cnf_Layer_Criterions_Buttons.RowCount = 1
        Me.Tlp_Cnf_Layer_Criterions_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp_Cnf_Layer_Criterions_Buttons.Size = New System.Drawing.Size(210, 37)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.TabIndex = 4
        'Tlp_Cnf_Layer_Criterions_Actions_Buttons
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ColumnCount = 4
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Like, 3, 2)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Less_Equal, 1, 1)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Or, 3, 1)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Between, 2, 2)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_And, 3, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_ParClose, 2, 1)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Less_Than, 1, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Different, 1, 2)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Bigger_Equal, 0, 1)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Equal, 0, 2)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_Bigger_Then, 0, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Controls.Add(Me.Btn_Operator_ParOpen, 2, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Location = New System.Drawing.Point(0, 0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Margin = New System.Windows.Forms.Padding(0)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Name = "Tlp_Cnf_Layer_Criterions_Actions_Buttons"
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.RowCount = 3
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.Size = New System.Drawing.Size(210, 120)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.TabIndex = 0
        'Pnl_Value_Text
        Me.Pnl_Value_Text.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Value_Text.Controls.Add(Me.Lbl_Value_Text)
        Me.Pnl_Value_Text.Controls.Add(Me.Txt_Value_Text)
        Me.Pnl_Value_Text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Value_Text.Location = New System.Drawing.Point(3, 123)
        Me.Pnl_Value_Text.Name = "Pnl_Value_Text"
        Me.Pnl_Value_Text.Size = New System.Drawing.Size(204, 31)
        Me.Pnl_Value_Text.TabIndex = 1
        'Lbl_Value_Text
        Me.Lbl_Value_Text.AutoSize = True
        Me.Lbl_Value_Text.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_Text.Name = "Lbl_Value_Text"
        Me.Lbl_Value_Text.Size = New System.Drawing.Size(36, 15)
        Me.Lbl_Value_Text.TabIndex = 0
        Me.Lbl_Value_Text.Text = "Valor:"
        'Txt_Value_Text
        Me.Txt_Value_Text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Value_Text.Location = New System.Drawing.Point(52, 3)
        Me.Txt_Value_Text.Name = "Txt_Value_Text"
        Me.Txt_Value_Text.Size = New System.Drawing.Size(142, 23)
        Me.Txt_Value_Text.TabIndex = 1
        Me.Txt_Value_Text.Tag = "C"
        'Pnl_True_False
        Me.Pnl_True_False.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_True_False.Controls.Add(Me.Rbt_False)
        Me.Pnl_True_False.Controls.Add(Me.Rbt_True)
        Me.Pnl_True_False.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_True_False.Location = New System.Drawing.Point(3, 160)
        Me.Pnl_True_False.Name = "Pnl_True_False"
        Me.Pnl_True_False.Size = New System.Drawing.Size(204, 31)
        Me.Pnl_True_False.TabIndex = 2
        'Rbt_False
        Me.Rbt_False.AutoSize = True
        Me.Rbt_False.Location = New System.Drawing.Point(121, 5)
        Me.Rbt_False.Name = "Rbt_False"
        Me.Rbt_False.Size = New System.Drawing.Size(52, 19)
        Me.Rbt_False.TabIndex = 1
        Me.Rbt_False.Text = "Falso"
        Me.Rbt_False.UseVisualStyleBackColor = True
        'Rbt_True
        Me.Rbt_True.AutoSize = True
        Me.Rbt_True.Checked = True
        Me.Rbt_True.Location = New System.Drawing.Point(27, 5)
        Me.Rbt_True.Name = "Rbt_True"
        Me.Rbt_True.Size = New System.Drawing.Size(81, 19)
        Me.Rbt_True.TabIndex = 0
        Me.Rbt_True.TabStop = True
        Me.Rbt_True.Text = "Verdadeiro"
        Me.Rbt_True.UseVisualStyleBackColor = True
        'Pnl_Value_DateTime
        Me.Pnl_Value_DateTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Value_DateTime.Controls.Add(Me.Lbl_Value_DateTime)
        Me.Pnl_Value_DateTime.Controls.Add(Me.Dtp_Value)
        Me.Pnl_Value_DateTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Value_DateTime.Location = New System.Drawing.Point(3, 197)
        Me.Pnl_Value_DateTime.Name = "Pnl_Value_DateTime"
        Me.Pnl_Value_DateTime.Size = New System.Drawing.Size(204, 30)
        Me.Pnl_Value_DateTime.TabIndex = 3
        'Lbl_Value_DateTime
        Me.Lbl_Value_DateTime.AutoSize = True
        Me.Lbl_Value_DateTime.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Value_DateTime.Name = "Lbl_Value_DateTime"
        Me.Lbl_Value_DateTime.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Value_DateTime.TabIndex = 0
        Me.Lbl_Value_DateTime.Text = "Data:"
        'Dtp_Value
        Me.Dtp_Value.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dtp_Value.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.Dtp_Value.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Value.Location = New System.Drawing.Point(52, 3)
        Me.Dtp_Value.Name = "Dtp_Value"
        Me.Dtp_Value.Size = New System.Drawing.Size(142, 23)
        Me.Dtp_Value.TabIndex = 1
        'Frm_Cadastro_Cnf_Layer_Criterions
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 608)
        Me.Controls.Add(Me.Gbx_Cnf_Layer_Criterions)
        Me.Controls.Add(Me.Gbx_Layer)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(947, 647)
        Me.Name = "Frm_Cadastro_Cnf_Layer_Criterions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Critérios da Camada"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Layer.ResumeLayout(False)
        Me.Gbx_Layer.PerformLayout()
        Me.Gbx_Cnf_Layer_Criterions.ResumeLayout(False)
        Me.Tlp_Cnf_Layer.ResumeLayout(False)
        Me.Tlp_Cnf_Layer.PerformLayout()
        Me.Tlp_Cnf_Layer_Criterions.ResumeLayout(False)
        CType(Me.Dwg_Columns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tlp_Cnf_Layer_Criterions_Actions.ResumeLayout(False)
        Me.Tlp_Cnf_Layer_Criterions_Buttons.ResumeLayout(False)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.ResumeLayout(False)
        Me.Tlp_Cnf_Layer_Criterions_Actions_Buttons.PerformLayout()
        Me.Pnl_Value_Text.ResumeLayout(False)
        Me.Pnl_Value_Text.PerformLayout()
        Me.Pnl_True_False.ResumeLayout(False)
        Me.Pnl_True_False.PerformLayout()
        Me.Pnl_Value_DateTime.ResumeLayout(False)
        Me.Pnl_Value_DateTime.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Primeiro As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Anterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Proximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gbx_Layer As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cnf_Layer As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ult_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Chk_Ativo As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Gbx_Cnf_Layer_Criterions As System.Windows.Forms.GroupBox
    Friend WithEvents Tlp_Cnf_Layer_Criterions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Dwg_Columns As System.Windows.Forms.DataGridView
    Friend WithEvents Tlp_Cnf_Layer_Criterions_Actions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tlp_Cnf_Layer_Criterions_Actions_Buttons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Btn_Operator_Like As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Less_Equal As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Or As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Between As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_And As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_ParClose As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Less_Than As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Different As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Bigger_Equal As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Equal As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_Bigger_Then As System.Windows.Forms.Button
    Friend WithEvents Btn_Operator_ParOpen As System.Windows.Forms.Button
    Friend WithEvents Pnl_Value_Text As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Value_Text As System.Windows.Forms.Label
    Friend WithEvents Txt_Value_Text As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_True_False As System.Windows.Forms.Panel
    Friend WithEvents Rbt_False As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_True As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_Value_DateTime As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Value_DateTime As System.Windows.Forms.Label
    Friend WithEvents Dtp_Value As System.Windows.Forms.DateTimePicker
    Friend WithEvents Btn_Clear_Filter As System.Windows.Forms.Button
    Friend WithEvents Btn_Undo_Filter As System.Windows.Forms.Button
    Friend WithEvents Btn_Add_Filter As System.Windows.Forms.Button
    Friend WithEvents Txt_Filter As System.Windows.Forms.TextBox
    Friend WithEvents Tlp_Cnf_Layer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tlp_Cnf_Layer_Criterions_Buttons As System.Windows.Forms.TableLayoutPanel
End Class
