Imports Falcon_Dic

''' <summary>
''' The symbology form: its preview viewer, combos, defaults, colours, lookups and typing rules.
''' </summary>
<TestFixture>
Public Class Dsh_Form_Tests
    Inherits Host_Tests

    Private Form As Form

    <SetUp>
    Public Sub Open()
        ' The tests rely on these rules taking ids 1, 2 and 3 in insertion order. Layer 1 then
        ' owns rules 2 ("Regra De Postes") and 3 ("Postes Antigos"), and layer 2 owns rule 1. The
        ' later asserts expect {2, 3}, 2 and 3 on that basis.
        Scalar("INSERT INTO cnf_layer_rules (id_cnf_layer, descricao, ativo) VALUES (2, 'Regra De Tipos', 1), (1, 'Regra De Postes', 1), (1, 'Postes Antigos', 1)")
        ' Each test starts on a freshly opened symbology form, reached through the main window's
        ' button.
        Form = Open_Form(Main, "Btn_Cadastro_Cnf_Layer_Dsh")
    End Sub

    Private Function Box(Name As String) As TextBox
        Return Ctl(Of TextBox)(Form, Name)
    End Function

    Private Function Combo(Name As String) As ComboBox
        Return Ctl(Of ComboBox)(Form, Name)
    End Function

    <Test>
    Public Sub The_Preview_Follows_The_Users_Settings_And_Every_Combo_Is_Filled_And_Drawn()
        ' The preview viewer is not public, so it is read through reflection with NonPublic and
        ' Instance. Assigning the Object that GetValue returns to a typed variable needs late
        ' binding to be allowed.
        Dim Viewer As TatukGIS.NDK.WinForms.TGIS_ViewerWnd = Form.GetType().GetProperty("Tgvw_Plotagem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
        Assert.That(Viewer.BackColor.Name, [Is].EqualTo("LightYellow"))
        Assert.That(Viewer.Font.OriginalFontName & " " & Viewer.Font.Size, [Is].EqualTo("Arial 9"))
        Assert.That(Viewer.SelectionColor.ToArgb(), [Is].EqualTo(Color.Red.ToArgb()))
        Assert.That({Viewer.SelectionOutlineOnly, Viewer.SelectionTransparency, Viewer.SelectionWidth}, [Is].EqualTo({True, 40, 120}))

        ' The style, pattern, position and alignment combos hold the names of the TGIS_PenStyle,
        ' TGIS_BrushStyle, TGIS_LabelPosition and TGIS_LabelAlignment members.
        Assert.That(Combo("Cbx_Ln_Color").Items, Has.Member("Red").And.Member("White"))
        Assert.That(Combo("Cbx_Ln_Style").Items, Has.Member("Solid").And.Member("Clear"))
        Assert.That(Combo("Cbx_Ln_Pattern").Items, Has.Member("DiagCross"))
        Assert.That(Combo("Cbx_Lb_Position").Items, Has.Member("MiddleCenter"))
        Assert.That(Combo("Cbx_Lb_Alignment").Items, Has.Member("Center"))
        ' This count only passes on a machine with at least one font installed.
        Assert.That(Combo("Cbx_Lb_Font_Name").Items.Count, [Is].GreaterThan(0))

        ' The colour combo draws its own items, so DrawItem is raised by hand into a 200×20 bitmap
        ' for the "Red" item. Pixel (10, 10), near the left edge, must come out as the swatch's
        ' red.
        Using Canvas As New Bitmap(200, 20), Paper = Graphics.FromImage(Canvas)
            Dim Red As Integer = Combo("Cbx_Mk_Color").Items.IndexOf("Red")
            Raise(Combo("Cbx_Mk_Color"), "DrawItem", New DrawItemEventArgs(Paper, Form.Font, New Rectangle(0, 0, 200, 20), Red, DrawItemState.None))
            Assert.That(Canvas.GetPixel(10, 10).ToArgb(), [Is].EqualTo(Color.Red.ToArgb()), "the colour's swatch")
        End Using
    End Sub

    <Test>
    Public Sub New_Fills_The_Defaults()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        ' The expected text is formatted with N2 in the current culture, so the test holds
        ' whatever the thousands and decimal separators are.
        Assert.That(Box("Txt_MaxScale").Text, [Is].EqualTo(100.0.ToString("N2")))
        ' 4294967295 is 0xFFFFFFFF, opaque white's ARGB read as an unsigned number.
        ' Color.White.ToArgb() gives -1 for the same bits.
        Assert.That(Box("Txt_Ln_Color").Text, [Is].EqualTo("4294967295"))
        Assert.That(Combo("Cbx_Ln_Color").Text, [Is].EqualTo("White"))
        Assert.That({Combo("Cbx_Ln_Style").Text, Combo("Cbx_Lb_OutlineStyle").Text, Combo("Cbx_Lb_Position").Text, Combo("Cbx_Lb_Alignment").Text},
                    [Is].EqualTo({"Solid", "Clear", "MiddleCenter", "Center"}))
        Assert.That({Box("Txt_Ln_Width").Text, Box("Txt_Lb_Font_Size").Text, Box("Txt_Mk_Size").Text}, [Is].EqualTo({"-2", "12", "100"}))
    End Sub

    <Test>
    Public Sub Every_Field_Is_Stored_And_Shown_Again()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Type_And_Leave(Box("Txt_Id_Cnf_Layer"), "1")
        ' Typing layer 1 and leaving the box loads that layer's data and picks "texto" as the
        ' default label field.
        Assert.That(Combo("Cbx_Lb_Field").Text, [Is].EqualTo("texto"), "the layer's label default")
        ' The "last" button moves to rule 3, the highest of layer 1's rules.
        Ctl(Of Button)(Form, "Btn_Reg_Ult_Cnf_Layer_Rules").PerformClick()
        Assert.That(Box("Txt_Ds_Cnf_Layer_Rules").Text, [Is].EqualTo("Postes Antigos"))
        Combo("Cbx_Ln_Color").SelectedItem = "Red"
        Combo("Cbx_Mk_OutlineColor").SelectedItem = "Navy"
        Combo("Cbx_Ln_Style").Text = "Dash"
        Combo("Cbx_Lb_Field").Text = "altura"
        Type_And_Leave(Box("Txt_MaxZoom"), "2500")
        Ctl(Of CheckBox)(Form, "Chk_Lb_Visible").Checked = False
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Salvar").PerformClick()
        Assert.That(Box("Txt_Id").Text, [Is].EqualTo("1"))
        ' Colours are stored as unsigned ARGB. Red is 0xFFFF0000 = 4294901760, and Navy is
        ' 0xFF000080 = 4278190080 + 128 = 4278190208. The zoom is stored with two decimals, and
        ' the unchecked box is stored as 0.
        Assert.That(Scalar("SELECT CONCAT_WS('|', id_cnf_layer, id_cnf_layer_rules, ln_color, mk_outlinecolor, ln_style, lb_field, maxzoom, lb_visible, ds_usuario) FROM cnf_layer_dsh"),
                    [Is].EqualTo("1|3|4294901760|4278190208|Dash|altura|2500.00|0|admin"))

        ' The record is then reloaded by typing its id, so every value asserted below comes from
        ' the stored row rather than from what was left on screen.
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Tool(Form, "Tsp_Barra_Opcoes_Tsb_Novo").PerformClick()
        Type_And_Leave(Box("Txt_Id"), "1")
        Assert.That({Combo("Cbx_Ln_Color").Text, Combo("Cbx_Mk_OutlineColor").Text, Combo("Cbx_Ln_Style").Text, Combo("Cbx_Lb_Field").Text},
                    [Is].EqualTo({"Red", "Navy", "Dash", "altura"}))
        Assert.That({Box("Txt_Ds_Cnf_Layer").Text, Box("Txt_Ds_Cnf_Layer_Rules").Text, Box("Txt_MaxZoom").Text}, [Is].EqualTo({"Postes", "Postes Antigos", 2500.0.ToString("N2")}))
        Assert.That(Ctl(Of CheckBox)(Form, "Chk_Lb_Visible").Checked, [Is].False)
        ' Both boxes must be read-only; And evaluates both sides.
        Assert.That(Box("Txt_Id_Cnf_Layer").ReadOnly And Box("Txt_Id_Cnf_Layer_Rules").ReadOnly, [Is].True, "the lookups lock while the record has an id")
        Assert.That(Ctl(Of Button)(Form, "Btn_Localiza_Cnf_Layer_Rules").Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub The_Rules_Offered_Are_Those_Of_The_Picked_Layer_And_A_New_Layer_Clears_The_Rule()
        Type_And_Leave(Box("Txt_Id_Cnf_Layer"), "1")
        Dim Listed As New List(Of Integer)
        ' The handler runs inside the lookup window. It records the ids its grid lists before a
        ' row is picked, so Listed holds exactly what was offered.
        Using Answers As New Dialogs(Handler:=Sub(Window)
                                                  Listed.AddRange(Ctl(Of DataGridView)(Window, "Dwg_Rows").Rows.Cast(Of DataGridViewRow).Select(Function(Row) CInt(Row.Cells("id").Value)))
                                                  Pick_Row(Window, 2)
                                              End Sub)
            Ctl(Of Button)(Form, "Btn_Localiza_Cnf_Layer_Rules").PerformClick()
        End Using
        Assert.That(Listed, [Is].EqualTo({2, 3}))
        Assert.That(Box("Txt_Ds_Cnf_Layer_Rules").Text, [Is].EqualTo("Regra De Postes"))
        ' The "first" button stays within layer 1's rules. It lands on 2, not on rule 1, which
        ' belongs to layer 2.
        Ctl(Of Button)(Form, "Btn_Reg_Pri_Cnf_Layer_Rules").PerformClick()
        Assert.That(Box("Txt_Id_Cnf_Layer_Rules").Text, [Is].EqualTo("2"))

        Type_And_Leave(Box("Txt_Id_Cnf_Layer"), "3")
        ' Picking another layer resets the rule: the id shows "0" and the description is empty, so
        ' the two concatenate to "0".
        Assert.That(Box("Txt_Id_Cnf_Layer_Rules").Text & Box("Txt_Ds_Cnf_Layer_Rules").Text, [Is].EqualTo("0"))
        ' The label-field combo is refilled with the columns of layer 3's table, in this order.
        Assert.That(Combo("Cbx_Lb_Field").Items, [Is].EqualTo({"id", "descricao", "ativo", "dt_cadastro", "dt_movimentacao", "ds_usuario"}))
        Assert.That(Combo("Cbx_Lb_Field").SelectedIndex, [Is].EqualTo(-1), "material has no texto, instalacao or sigla")
    End Sub

    <Test>
    Public Sub A_Colour_Name_And_Its_Stored_Number_Round_Trip()
        ' Every colour name offered must survive name → stored number → name unchanged.
        For Each Name As String In Combo("Cbx_Ln_Color").Items
            Assert.That(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor(Clas_Objetos.Get_Argb_DrawingColor_To_TgisColor(Name)), [Is].EqualTo(Name))
        Next
        ' The reverse call also takes the stored number as text, so "4294967295" (0xFFFFFFFF)
        ' names White.
        Assert.That(Clas_Objetos.Get_Name_Color_TgisColor_To_DrawingColor("4294967295"), [Is].EqualTo("White"))
    End Sub

    ''' <summary>
    ''' KeyPress is raised directly. A key the box rejects comes back Handled and is returned as
    ''' NullChar, so accepted and rejected keys can be compared in one array.
    ''' </summary>
    Private Function Typed(Target As String, Key As Char) As Char
        Dim Args As New KeyPressEventArgs(Key)
        Raise(Box(Target), "KeyPress", Args)
        Return If(Args.Handled, ControlChars.NullChar, Args.KeyChar)
    End Function

    <Test>
    Public Sub Integer_And_Decimal_Typing_Rules_And_Thousands_On_Leave()
        ' Txt_Id takes digits only, with no minus sign; Txt_Mk_Size also accepts "-".
        Assert.That({Typed("Txt_Id", "7"c), Typed("Txt_Id", "-"c), Typed("Txt_Id", "a"c)}, [Is].EqualTo({"7"c, ControlChars.NullChar, ControlChars.NullChar}))
        Assert.That({Typed("Txt_Mk_Size", "-"c), Typed("Txt_Mk_Size", "x"c)}, [Is].EqualTo({"-"c, ControlChars.NullChar}))

        ' The decimal separator comes from the current culture so the typing rules are exercised
        ' as a user of that culture would meet them.
        Dim Separator As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
        Box("Txt_MinZoom").Text = "12" & Separator & "5"
        ' The caret is put at the end so each key lands after the existing decimals.
        Box("Txt_MinZoom").SelectionStart = Box("Txt_MinZoom").Text.Length
        ' With one decimal already typed, a second digit is accepted, while a second separator and
        ' a letter are refused.
        Assert.That({Typed("Txt_MinZoom", "0"c), Typed("Txt_MinZoom", Separator), Typed("Txt_MinZoom", "a"c)}, [Is].EqualTo({"0"c, ControlChars.NullChar, ControlChars.NullChar}))
        Box("Txt_MinZoom").Text = "12" & Separator & "50"
        Box("Txt_MinZoom").SelectionStart = Box("Txt_MinZoom").Text.Length
        Assert.That(Typed("Txt_MinZoom", "1"c), [Is].EqualTo(ControlChars.NullChar), "two decimals at most")

        ' Leaving formats the number with thousands separators and two decimals; GotFocus brings
        ' back the bare digits for editing.
        Type_And_Leave(Box("Txt_MaxScale"), "1234567")
        Assert.That(Box("Txt_MaxScale").Text, [Is].EqualTo(1234567.0.ToString("N2")))
        Raise(Box("Txt_MaxScale"), "GotFocus")
        Assert.That(Box("Txt_MaxScale").Text, [Is].EqualTo("1234567"))
    End Sub

End Class
