Partial Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Lb_Font_Size As System.Windows.Forms.TextBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Label_OutLine As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Label_Font As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Label_Text As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Format_Dimension As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cnf_Layer_Rules As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Cnf_Layer_Rules As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Cnf_Layer_Rules As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ult_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Cnf_Layer_Rules As System.Windows.Forms.Button
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Primeiro As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Anterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Proximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Lbl_Cnf_Layer As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Cnf_Layer As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ult_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Cnf_Layer As System.Windows.Forms.Button
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Scale As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_MaxScale As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_MaxScale As System.Windows.Forms.Label
    Friend WithEvents Txt_MinScale As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_MinScale As System.Windows.Forms.Label
    Friend WithEvents Txt_MinZoom As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_MinZoom As System.Windows.Forms.Label
End Class
