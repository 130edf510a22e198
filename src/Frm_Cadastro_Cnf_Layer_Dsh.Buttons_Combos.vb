' Routes the form's keyboard shortcuts, toolbar buttons, owner-drawn combo boxes and sub-table
' buttons to shared helpers in Clas_Objetos, Mod_Query, Clas_Pesquisa and Mod_Business_Rules. Key
' presses become PerformClick calls on the toolbar buttons, so a shortcut runs the same handler as
' a mouse click. Save, delete and next/previous take the record id from Txt_Id and fall back to a
' default when its text is not numeric. The flag ibln_control_search is shared by the key handler
' and the colour combos: it is lowered while a shortcut runs and raised afterwards. Colour
' selections are copied into their TGIS colour text boxes only while that flag is True, and
' Cbx_Colors_Set_SelectIndex maps stored TGIS colour numbers back to combo items.
Imports Falcon_Dic
Imports Falcon_Sup

Partial Public Class Frm_Cadastro_Cnf_Layer_Dsh
    Inherits System.Windows.Forms.Form

    ''' ----------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Manipulador das teclas de atalho do form.
    ''' </summary>
    ''' ----------------------------------------------------------------------------------------------------
    Private Sub Frm_Cadastro_Cnf_Layer_Dsh_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl shortcuts map N, S, E, L, P and F to Tsb_Novo, Tsb_Salvar, Tsb_Excluir,
        ' Tsb_Localizar, Tsb_Padrao and Tsb_Fechar. Each one sets SuppressKeyPress even when its
        ' button is disabled, so the key never reaches the focused control.
        If e.Control Then
            ' While this is False, Cbx_Color_SelectedIndexChanged ignores selection changes, so
            ' combos changed while the clicked button's handler runs leave the colour text boxes
            ' untouched.
            ibln_control_search = False
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True

                    If Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Novo.Visible Then
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    End If

                Case Keys.S
                    e.SuppressKeyPress = True

                    If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then
                        Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                    End If

                Case Keys.E
                    e.SuppressKeyPress = True

                    If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then
                        Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                    End If

                Case Keys.L
                    e.SuppressKeyPress = True

                    If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then
                        Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                    End If

                Case Keys.P
                    e.SuppressKeyPress = True

                    ' Unlike the other shortcuts, Tsb_Padrao only has to be enabled, not visible.
                    If Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then
                        Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()
                    End If

                Case Keys.F
                    e.SuppressKeyPress = True

                    ' Tsb_Fechar is clicked without checking Enabled or Visible.
                    Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
            End Select

            ' Restored after any Ctrl combination, including those with no matching case.
            ibln_control_search = True
        Else
            ' Keys combined with Alt or Shift fall through untouched and leave ibln_control_search
            ' as it was. Plain keys map F2, F3, F6, F8 and F10 to Tsb_Novo, Tsb_Localizar,
            ' Tsb_Salvar, Tsb_Excluir and Tsb_Padrao.
            If e.Alt = False AndAlso e.Shift = False Then
                ibln_control_search = False

                Select Case e.KeyCode
                    Case Keys.F2
                        e.SuppressKeyPress = True

                        If Tsp_Barra_Opcoes_Tsb_Novo.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Novo.Visible Then
                            Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                        End If

                    Case Keys.F3
                        e.SuppressKeyPress = True

                        If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Localizar.Visible Then
                            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                        End If

                    Case Keys.F6
                        e.SuppressKeyPress = True

                        If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Salvar.Visible Then
                            Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                        End If

                    Case Keys.F8
                        e.SuppressKeyPress = True

                        If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled AndAlso Tsp_Barra_Opcoes_Tsb_Excluir.Visible Then
                            Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                        End If

                    Case Keys.F10
                        e.SuppressKeyPress = True

                        If Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then
                            Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()
                        End If

                    Case Keys.Escape
                        ' When Tsb_Fechar is disabled, Escape clicks Tsb_Novo instead of closing.
                        ' Escape is not suppressed, so the focused control still receives it.
                        If Tsp_Barra_Opcoes_Tsb_Fechar.Enabled = False Then
                            Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                        Else
                            Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                        End If

                    Case Keys.Enter
                        ' Unlike the other keys, the flag is set True before the move, so it is
                        ' already True while focus changes. Enter then acts like Tab: it moves
                        ' forward through tab-stop controls, nested ones included, without
                        ' wrapping past the last one.
                        ibln_control_search = True
                        e.SuppressKeyPress = True
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

                    ' These keys are matched but do nothing, and they are not suppressed either.
                    Case Keys.F4
                    Case Keys.F5
                    Case Keys.F7
                    Case Keys.F9
                End Select

                ibln_control_search = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closes the form. It is reached from the toolbar, from Ctrl+F, and from Escape when this
    ''' button is enabled.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        ' ----------------------------------------------------------------------------------------------------
        Me.Close()
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Applies the shared button rule first. The branch below reads sender.Text after that call, so
    ''' it depends on the label the button carries at that point.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        ' ----------------------------------------------------------------------------------------------------
        ' Limpa a tela e deixa pronta para inserir um novo registro.
        ' ----------------------------------------------------------------------------------------------------
        Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text, True)
        ' The text is lowercased and its ampersand mnemonic removed before the comparison; for
        ' example "&Abc" becomes "abc". When it differs from CO_Rule_New, the fields are reset to
        ' their defaults and focus goes to Txt_Id_Cnf_Layer; otherwise focus goes to Txt_Id. Focus
        ' only moves to a box that is enabled.
        If (sender.Text.ToString().ToLower().Replace("&", "") <> Clas_Objetos.CO_Rule_New) Then
            Me.Initialize_Value_Default()

            If Txt_Id_Cnf_Layer.Enabled Then
                Txt_Id_Cnf_Layer.Focus()
            End If
        Else
            If Txt_Id.Enabled Then
                Txt_Id.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the screen to istr_Table_Name through Mod_Query.Save under the id in Txt_Id. Result 1
    ''' refreshes the buttons, result 2 leads to the deactivated-record question, and any other
    ''' result leaves the screen as it is.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        ' ----------------------------------------------------------------------------------------------------
        ' Grava as informaçoes na tabela.
        ' ----------------------------------------------------------------------------------------------------
        Dim int_Save As Integer = -1
        ' Non-numeric text becomes id 0; for example "15" gives 15.0 and "abc" gives 0.
        Dim dbl_Id_Tmp As Double = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
        int_Save = Mod_Query.Save(Me, istr_Table_Name, dbl_Id_Tmp, False, Nothing, Nothing, Nothing, Nothing, "", "", True)

        If int_Save = 1 Then
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
        ElseIf int_Save = 2 Then
            ' The question defaults to No (Button2), so pressing Enter on the dialog does not
            ' reactivate. Reactivation uses the same id, and the buttons are refreshed only when
            ' Save_Reactivate returns True.
            If MessageBox.Show("Este registro está desativado." & vbCrLf & "Deseja reativar este registro?", Clas_Main.Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Mod_Query.Save_Reactivate(New String() {istr_Table_Name}, dbl_Id_Tmp, "", "") Then
                    Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
                End If
            End If
        End If
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Deletes through Mod_Query.Exclude using the Txt_Id value, or 0 when that text is not
    ''' numeric. The toolbar is refreshed only when the call returns True.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        ' ----------------------------------------------------------------------------------------------------
        ' Inativa o registro.
        ' ----------------------------------------------------------------------------------------------------
        If Mod_Query.Exclude(Me, istr_Table_Name, Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), "", "", True) Then
            Clas_Objetos.Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        End If
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Shared by the search button and four navigation buttons. The clicked one is identified by
    ''' whether its lowercased Name contains one of the Clas_Objetos button constants, tested in
    ''' order so that the first match wins.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, Tsp_Barra_Opcoes_Tsb_Primeiro.Click, Tsp_Barra_Opcoes_Tsb_Anterior.Click, Tsp_Barra_Opcoes_Tsb_Proximo.Click, Tsp_Barra_Opcoes_Tsb_Ultimo.Click
        ' ----------------------------------------------------------------------------------------------------
        Dim str_Btn_Loc As String = sender.Name.ToString().ToLower()

        ' When Txt_Id is not numeric, next starts from id 0 and previous from id 1. First and last
        ' ignore the current id and pass 0.
        If str_Btn_Loc.Contains(Clas_Objetos.CO_Btn_Manager_Search) Then
            ' Localiza um registro na tabela.
            Clas_Pesquisa.Search_Table_Dinamic(Me, Clas_Objetos.CO_Method_Search_Default, istr_Table_Name, istr_criterion_owner, "", Nothing, "", 0, False, False, False, "")
        ElseIf str_Btn_Loc.Contains(Clas_Objetos.CO_Btn_Manager_Next) Then
            ' Vai para o registro seguinte.
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), Clas_Objetos.CO_Navigate_Next)
        ElseIf str_Btn_Loc.Contains(Clas_Objetos.CO_Btn_Manager_Previous) Then
            ' Retorna ao registro anterior.
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), Clas_Objetos.CO_Navigate_Previous)
        ElseIf str_Btn_Loc.Contains(Clas_Objetos.CO_Btn_Manager_First) Then
            ' Vai para o primeiro registro valido.
            Localizar(0, Clas_Objetos.CO_Navigate_First)
        ElseIf str_Btn_Loc.Contains(Clas_Objetos.CO_Btn_Manager_Last) Then
            ' Vai para o ultimo registro valido.
            Localizar(0, Clas_Objetos.CO_Navigate_Last)
        End If

        str_Btn_Loc = Nothing
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' The colour combos are owner-drawn, and this handler only forwards the draw event to the
    ''' shared colour painter.
    ''' </summary>
    Private Sub Cbx_Color_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Cbx_Ln_Color.DrawItem, Cbx_Ln_OutlineColor.DrawItem, Cbx_Lb_Color.DrawItem, Cbx_Lb_FontColor.DrawItem, Cbx_Lb_OutlineColor.DrawItem, Cbx_Mk_OutlineColor.DrawItem, Cbx_Mk_Color.DrawItem
        ' ----------------------------------------------------------------------------------------------------
        ComboBoxColor_DrawItem(sender, e)
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' The font name combo is painted by the shared font-family painter.
    ''' </summary>
    Private Sub Cbx_Lb_FontFamily_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Cbx_Lb_Font_Name.DrawItem
        ' ----------------------------------------------------------------------------------------------------
        ComboBoxFontFamily_DrawItem(sender, e)
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Style, pattern, alignment, position and field combos all share one drop-down painter.
    ''' </summary>
    Private Sub Cbx_Pattern_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Cbx_Ln_Style.DrawItem, Cbx_Ln_Pattern.DrawItem, Cbx_Ln_OutlineStyle.DrawItem, Cbx_Ln_OutlinePattern.DrawItem, Cbx_Lb_OutlineStyle.DrawItem, Cbx_Lb_Alignment.DrawItem, Cbx_Lb_Position.DrawItem, Cbx_Lb_Field.DrawItem
        ' ----------------------------------------------------------------------------------------------------
        ComboBox_DropDownList_StyleDropDown_DrawItem(sender, e)
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Converts the selected item's text to a TGIS colour value and stores it in the text box
    ''' paired with the combo. The pairing is by exact Name string, so a combo added to Handles but
    ''' not to the Select Case changes nothing.
    ''' </summary>
    Private Sub Cbx_Color_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbx_Ln_Color.SelectedIndexChanged, Cbx_Ln_OutlineColor.SelectedIndexChanged, Cbx_Lb_Color.SelectedIndexChanged, Cbx_Lb_FontColor.SelectedIndexChanged, Cbx_Lb_OutlineColor.SelectedIndexChanged, Cbx_Mk_OutlineColor.SelectedIndexChanged, Cbx_Mk_Color.SelectedIndexChanged
        ' ----------------------------------------------------------------------------------------------------
        'Se não os controles começam a executados de acordo com as posições dos Colors no Banco de Dados.
        If ibln_control_search Then
            With sender
                ' SelectedIndex is -1 when nothing is selected, for example after FindStringExact
                ' found no match, and then no text box is written.
                If .SelectedIndex >= 0 Then
                    Select Case sender.Name
                        Case "Cbx_Ln_Color"
                            Txt_Ln_Color.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Ln_OutlineColor"
                            Txt_Ln_OutlineColor.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Lb_FontColor"
                            Txt_Lb_FontColor.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Lb_Color"
                            Txt_Lb_Color.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Lb_OutlineColor"
                            Txt_Lb_OutlineColor.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Mk_Color"
                            Txt_Mk_Color.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                        Case "Cbx_Mk_OutlineColor"
                            Txt_Mk_OutlineColor.Text = Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(.Items(.SelectedIndex).ToString())
                    End Select
                End If
            End With
        End If
        ' ----------------------------------------------------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Works in the reverse direction of Cbx_Color_SelectedIndexChanged: each stored TGIS colour
    ''' number is turned into a colour name, and the combo item with exactly that text is selected.
    ''' </summary>
    Private Sub Cbx_Colors_Set_SelectIndex()
        ' ----------------------------------------------------------------------------------------------------
        'Ajusta o valor do combo color para seu lugar devido a utilização de cor TGIS.
        With Txt_Ln_Color
            ' Only positive numeric values are mapped. Non-numeric text counts as 0 and leaves the
            ' combo's selection unchanged.
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                ' FindStringExact returns -1 when no item matches, which clears the selection.
                ' Setting SelectedIndex raises Cbx_Color_SelectedIndexChanged, which writes the
                ' item back into Txt_Ln_Color if ibln_control_search is True.
                Cbx_Ln_Color.SelectedIndex = Cbx_Ln_Color.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Ln_OutlineColor
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Ln_OutlineColor.SelectedIndex = Cbx_Ln_OutlineColor.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Lb_FontColor
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Lb_FontColor.SelectedIndex = Cbx_Lb_FontColor.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Lb_Color
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Lb_Color.SelectedIndex = Cbx_Lb_Color.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Lb_OutlineColor
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Lb_OutlineColor.SelectedIndex = Cbx_Lb_OutlineColor.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Mk_Color
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Mk_Color.SelectedIndex = Cbx_Mk_Color.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With

        With Txt_Mk_OutlineColor
            If CUInt(IIf(IsNumeric(.Text), .Text, 0)) > 0 Then
                Cbx_Mk_OutlineColor.SelectedIndex = Cbx_Mk_OutlineColor.FindStringExact(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(.Text))
            End If
        End With
        ' ----------------------------------------------------------------------------------------------------
    End Sub

#Region "Sub Tabelas"

    ''' <summary>
    ''' Opens a sub-table search for the clicked button, using the criterion that Mod_Business_Rules
    ''' builds for that button on this form.
    ''' </summary>
    Public Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Cnf_Layer_Rules.Click, Btn_Localiza_Cnf_Layer.Click
        ' ----------------------------------------------------------------------------------------------------
        Clas_Objetos.Search_Sub_Table_Click(Me, sender, Mod_Business_Rules.Get_Criterion_Cnf_Layer_Dsh_Search_Sub_Tables(Me, sender))
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Opens the registration form of the sub-table tied to the clicked button, passing the id
    ''' currently in that sub-table's id box.
    ''' </summary>
    Private Sub Btn_Cadastro_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cadastro_Cnf_Layer_Rules.Click, Btn_Cadastro_Cnf_Layer.Click
        ' ----------------------------------------------------------------------------------------------------
        'Chama o formulario de cadastro da tabela.
        Dim obj_Clas_Call As New Clas_Forms.Call_Forms
        Dim objTxt_Id As TextBox = Nothing
        ' The id box name is derived from the button name by replacing the CO_Button_Registration
        ' part with CO_TextBox_Id, and Find also searches nested containers.
        Dim objCtrl() As Control = Me.Controls.Find(sender.Name.ToString().Replace(Clas_Objetos.CO_Button_Registration, Clas_Objetos.CO_TextBox_Id), True)

        ' If more than one control has that name, the last one found is used.
        For int_I As Integer = 0 To objCtrl.Length - 1
            Dim objTextBox As TextBox = CType(objCtrl(int_I), TextBox)
            If TypeOf objTextBox Is TextBox Then
                objTxt_Id = objTextBox
            End If
        Next

        ' Non-numeric id text is sent as 0.
        obj_Clas_Call.Id = IIf(IsNumeric(objTxt_Id.Text), objTxt_Id.Text, 0)
        Call_Form(Me, sender, obj_Clas_Call)
        ' ----------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Handles eight first/previous/next/last buttons, four per sub-table. The field controls
    ''' linked to the clicked button are collected by its name.
    ''' </summary>
    Private Sub Btn_Reg_Navega_Sub_Tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reg_Pri_Cnf_Layer_Rules.Click, Btn_Reg_Ant_Cnf_Layer_Rules.Click, Btn_Reg_Prox_Cnf_Layer_Rules.Click, Btn_Reg_Ult_Cnf_Layer_Rules.Click, Btn_Reg_Pri_Cnf_Layer.Click, Btn_Reg_Ant_Cnf_Layer.Click, Btn_Reg_Prox_Cnf_Layer.Click, Btn_Reg_Ult_Cnf_Layer.Click
        ' ----------------------------------------------------------------------------------------------------
        'Navega pelo registros.
        Dim obj_Controls() As Control = Clas_Objetos.Get_Control_Fields_Sub_Tables(Me, sender.name(), True, "", True, True, True, False, "")
        ' Navigation uses the same criterion that the sub-table search builds for this button.
        Clas_Objetos.Navigate_Sub_Tables(sender, obj_Controls, Mod_Business_Rules.Get_Criterion_Cnf_Layer_Dsh_Search_Sub_Tables(Me, sender), "", Nothing)
        ' ----------------------------------------------------------------------------------------------------
    End Sub

#End Region

End Class
