Imports Falcon_Dic
Imports Falcon_Rel.Clas_Relatorios
Imports Falcon_Dic.Clas_dic_comb
Imports Falcon_Dic.Clas_Layer_Att
Imports Falcon_Sup
Imports TatukGIS.NDK

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents, so any method with a Handles clause naming it stays
    ''' attached when the field is given a new instance. Renaming one of these fields breaks every
    ''' Handles clause and reference that uses the old name.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Txt_MaxZoom As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_MaxZoom As System.Windows.Forms.Label
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Zoom As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Simbology As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Mk_Size As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Mk_Size As System.Windows.Forms.Label
    Friend WithEvents Txt_Mk_OutLineWidth As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Mk_OutLineWidth As System.Windows.Forms.Label
    Friend WithEvents Chk_Visible As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Ln_Color As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ln_OutlineColor As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Lb_FontColor As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Lb_Color As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Ativo As System.Windows.Forms.CheckBox
    Friend WithEvents Cbx_Lb_OutlineColor As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Lb_OutlineColor As System.Windows.Forms.Label
    Friend WithEvents Txt_Lb_OutlineColor As System.Windows.Forms.TextBox
    Friend WithEvents Cbx_Mk_OutlineColor As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Mk_OutlineColor As System.Windows.Forms.Label
    Friend WithEvents Txt_Mk_OutlineColor As System.Windows.Forms.TextBox
    Friend WithEvents Cbx_Mk_Color As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Mk_Color As System.Windows.Forms.Label
    Friend WithEvents Txt_Mk_Color As System.Windows.Forms.TextBox
    Friend WithEvents Gbx_Cnf_Layer_Dsh_Params As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Info As System.Windows.Forms.Label
End Class
