''' <summary>
''' The record-form conventions: control-name prefixes, the controls bound to a table's columns, the
''' toolbar states, typing rules and the sub-table lookups inside a form.
''' </summary>
Public Module Clas_Objetos

    ' A main window whose Name holds this prefix keeps a list of the forms it opened.
    Public Const CO_Form_List_Prefix As String = "Forms_List"

    ' Parts of the lower-cased toolbar button names.
    Public Const CO_Btn_Manager_Search As String = "localizar"
    Public Const CO_Btn_Manager_Next As String = "proximo"
    Public Const CO_Btn_Manager_Previous As String = "anterior"
    Public Const CO_Btn_Manager_First As String = "primeiro"
    Public Const CO_Btn_Manager_Last As String = "ultimo"

    ' The Novo button's caption, lower-cased without "&".
    Public Const CO_Rule_New As String = "novo"

    ' How Search and the sub-table lookups move: "" finds the id given.
    Public Const CO_Navigate_First As String = "first"
    Public Const CO_Navigate_Previous As String = "previous"
    Public Const CO_Navigate_Next As String = "next"
    Public Const CO_Navigate_Last As String = "last"
    ' Finds the id given whether or not the record is active.
    Public Const CO_Navigate_Broad As String = "broad"

    ' Methods the framework calls on a form by name.
    Public Const CO_Method_Search_Default As String = "Localizar"
    Public Const CO_Method_Search_Sub_Tables As String = "Localizar_Sub_Tabelas"
    Public Const CO_Method_Button_Search_Sub_Tables As String = "Btn_Localiza_Sub_Tabelas_Click"

    ' Control-name prefixes of a sub-table inside a form, followed by the table's name.
    Public Const CO_Button_Registration As String = "Btn_Cadastro_"
    Public Const CO_Button_Search As String = "Btn_Localiza_"
    Public Const CO_TextBox_Id As String = "Txt_Id_"
    Public Const CO_TextBox_Description As String = "Txt_Ds_"
    Public Const CO_Button_First As String = "Btn_Reg_Pri_"
    Public Const CO_Button_Previous As String = "Btn_Reg_Ant_"
    Public Const CO_Button_Next As String = "Btn_Reg_Prox_"
    Public Const CO_Button_Last As String = "Btn_Reg_Ult_"

    Public Const CO_Table_Cnf_Layer As String = "`cnf_layer`"
    Public Const CO_Table_Cnf_Layer_Rules_Det As String = "`cnf_layer_rules_det`"

    ' Columns every registration table keeps for itself.
    Friend ReadOnly Audit_Columns() As String = {"id", "ativo", "dt_cadastro", "dt_movimentacao", "ds_usuario"}

#Region "Field binding"

    ''' <summary>Every control inside Parent, at any depth.</summary>
    Friend Iterator Function All_Controls(Parent As Control) As IEnumerable(Of Control)
        For Each Child As Control In Parent.Controls
            Yield Child
            For Each Inner In All_Controls(Child)
                Yield Inner
            Next
        Next
    End Function

    ''' <summary>The column a control binds to: its name without the type prefix, lower case ("Txt_Id_Cnf_Layer" gives "id_cnf_layer").</summary>
    Friend Function Column_Of(Ctrl As Control) As String
        Dim Name As String = Ctrl.Name
        Dim Cut As Integer = Name.IndexOf("_"c)
        If Cut < 0 OrElse Not (TypeOf Ctrl Is TextBox OrElse TypeOf Ctrl Is ComboBox OrElse TypeOf Ctrl Is CheckBox OrElse TypeOf Ctrl Is DateTimePicker) Then Return ""
        Return Name.Substring(Cut + 1).ToLower()
    End Function

    ''' <summary>
    ''' The controls of Form bound to the columns of Table_Name, in the columns' order. Where a
    ''' TextBox and a ComboBox share a column, the TextBox holds the stored value. The Reserved
    ''' arguments are not read.
    ''' </summary>
    Public Function Get_Fields_Control(Form As Form, Table_Name As String, Optional Reserved_1 As Integer = 0, Optional Reserved_2 As String = "",
                                       Optional Reserved_3 As Boolean = False) As Control()
        Fit_Grids_To_Mono(Form)
        Dim By_Column As New Dictionary(Of String, Control)
        For Each Ctrl In All_Controls(Form)
            Dim Column = Column_Of(Ctrl)
            If Column.Length = 0 Then Continue For
            If Not By_Column.ContainsKey(Column) OrElse TypeOf Ctrl Is TextBox Then By_Column(Column) = Ctrl
        Next
        Return Get_Columns(Table_Name).AsEnumerable().Select(Function(Row) CStr(Row("COLUMN_NAME")).ToLower()).
               Where(Function(Column) By_Column.ContainsKey(Column)).Select(Function(Column) By_Column(Column)).ToArray()
    End Function

    ''' <summary>
    ''' Mono's DataGridView, asked to auto-size its columns while they are cleared and added again,
    ''' sizes the new-row line before giving it cells and fails. The forms rebuild their grids
    ''' after clearing the rows and set the auto-size again afterwards, so clearing the rows turns
    ''' it off here.
    ''' </summary>
    Private ReadOnly Fitted_Grids As New Runtime.CompilerServices.ConditionalWeakTable(Of DataGridView, Object)

    Private Sub Fit_Grids_To_Mono(Form As Form)
        For Each Grid In All_Controls(Form).OfType(Of DataGridView)()
            SyncLock Fitted_Grids
                Dim Fitted As Object = Nothing
                If Fitted_Grids.TryGetValue(Grid, Fitted) Then Continue For
                Fitted_Grids.Add(Grid, Nothing)
            End SyncLock
            AddHandler Grid.Rows.CollectionChanged, Sub(sender, e)
                                                        If e.Action = ComponentModel.CollectionChangeAction.Refresh Then Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                                                    End Sub
        Next
    End Sub

    ''' <summary>Gives each control bound to a decimal column its scale in Tag, which Format_Number_Tag reads.</summary>
    Public Sub Set_Format_Field_Decimal(Form As Form, Table_Name As String)
        Dim Columns = Get_Columns(Table_Name)
        For Each Ctrl In Get_Fields_Control(Form, Table_Name)
            Dim Row = Column_Row(Columns, Column_Of(Ctrl))
            If {"decimal", "double", "float"}.Contains(CStr(Row("DATA_TYPE"))) Then Ctrl.Tag = If(IsDBNull(Row("NUMERIC_SCALE")), 2, CInt(Row("NUMERIC_SCALE")))
        Next
    End Sub

#End Region

#Region "Toolbar"

    Private Function Tool(Tool_Bar As ToolStrip, Part As String) As ToolStripItem
        For Each Item As ToolStripItem In Tool_Bar.Items
            If Item.Name.ToLower().EndsWith("_" & Part) Then Return Item
        Next
        Return Nothing
    End Function

    Private Sub Set_Tools(Tool_Bar As ToolStrip, Enabled As Boolean, ParamArray Parts() As String)
        For Each Part In Parts
            Dim Item = Tool(Tool_Bar, Part)
            If Item IsNot Nothing Then Item.Enabled = Enabled
        Next
    End Sub

    ''' <summary>
    ''' Empties the bound fields: the code to "0", texts and combos empty, Ativo checked, other
    ''' boxes unchecked, the status bar back to blank. With Clear_Sub_Tables the sub-table id and
    ''' description boxes too.
    ''' </summary>
    Private Sub Clear_Fields(Form As Form, Clear_Sub_Tables As Boolean)
        For Each Ctrl In All_Controls(Form).ToList()
            Dim Is_Sub_Table As Boolean = Ctrl.Name.StartsWith(CO_TextBox_Id) OrElse Ctrl.Name.StartsWith(CO_TextBox_Description)
            If TypeOf Ctrl Is TextBox Then
                If Is_Sub_Table AndAlso Not Clear_Sub_Tables Then Continue For
                Ctrl.Text = If(Ctrl.Name = "Txt_Id" OrElse Ctrl.Name.StartsWith(CO_TextBox_Id), "0", "")
            ElseIf TypeOf Ctrl Is CheckBox Then
                DirectCast(Ctrl, CheckBox).Checked = (Ctrl.Name = "Chk_Ativo")
            ElseIf TypeOf Ctrl Is ComboBox Then
                DirectCast(Ctrl, ComboBox).SelectedIndex = -1
                If DirectCast(Ctrl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then Ctrl.Text = ""
            End If
        Next
        Show_Status(Form, Nothing)
    End Sub

    ''' <summary>Shows the record's registration date, last change and user in the form's status bar; Nothing blanks it.</summary>
    Friend Sub Show_Status(Form As Form, Row As DataRow)
        For Each Bar In All_Controls(Form).OfType(Of StatusStrip)()
            For Each Item As ToolStripItem In Bar.Items
                Dim Name = Item.Name.ToLower()
                If Name.EndsWith("_data_cadastro") Then
                    Item.Text = "Cadastrado em: " & If(Row Is Nothing, "__/__/____", Format_Date(Row("dt_cadastro")))
                ElseIf Name.EndsWith("_ultima_movimentacao") Then
                    Item.Text = "Última Movimentação: " & If(Row Is Nothing, "", Format_Date(Row("dt_movimentacao")))
                ElseIf Name.EndsWith("_usuario_data") Then
                    Item.Text = If(Row Is Nothing, "", "Usuário: " & Row("ds_usuario").ToString())
                End If
            Next
        Next
    End Sub

    Private Function Format_Date(Value As Object) As String
        Return If(IsDBNull(Value), "", CDate(Value).ToString("dd/MM/yyyy HH:mm"))
    End Function

    ''' <summary>
    ''' Sets the toolbar after the action of the button whose caption is given. Excluir (and the
    ''' form's load) empties the form: Salvar and Excluir off. Novo empties it for a new record and
    ''' becomes Cancelar: only Salvar and Cancelar work, so Esc cancels. Cancelar empties it again.
    ''' Salvar and Localizar leave the record shown: everything on.
    ''' </summary>
    Public Sub Rule_Button_Registration_Default(Form As Form, Tool_Bar As ToolStrip, Caption As String, Optional Clear_Sub_Tables As Boolean = False)
        Dim Action As String = Caption.Replace("&", "").ToLower()
        Dim Novo = Tool(Tool_Bar, "novo")
        Dim Navigation() As String = {CO_Btn_Manager_Search, CO_Btn_Manager_First, CO_Btn_Manager_Previous, CO_Btn_Manager_Next, CO_Btn_Manager_Last, "fechar", "imprimir"}
        Dim Editing As Boolean = (Action = CO_Rule_New)
        If Editing OrElse Action = "cancelar" OrElse Action = "excluir" Then Clear_Fields(Form, Clear_Sub_Tables)
        If Novo IsNot Nothing Then Novo.Text = If(Editing, "&Cancelar", "&Novo")
        Set_Tools(Tool_Bar, Not Editing, Navigation)
        Dim Shown As Boolean = (Action = "salvar" OrElse Action = CO_Btn_Manager_Search)
        Set_Tools(Tool_Bar, Editing OrElse Shown, "salvar")
        Set_Tools(Tool_Bar, Shown, "excluir", "padrao")
    End Sub

    ''' <summary>A form limited by its owner's criterion creates and deletes nothing: Novo and Excluir go.</summary>
    Public Sub Rule_Inicialize_Tools_Bars_Criterion_Onwer(Tool_Bar As ToolStrip, Criterion_Owner As String)
        If If(Criterion_Owner, "").Trim.Length = 0 Then Return
        For Each Part In {"novo", "excluir"}
            Dim Item = Tool(Tool_Bar, Part)
            If Item IsNot Nothing Then Item.Visible = False
        Next
    End Sub

#End Region

#Region "Typing rules"

    ''' <summary>Lets digits, control keys and Also through; any other key is swallowed.</summary>
    Public Sub Integer_Only(ByRef Key As Char, Optional Also As Char = ControlChars.NullChar)
        If Char.IsDigit(Key) OrElse Char.IsControl(Key) OrElse (Also <> ControlChars.NullChar AndAlso Key = Also) Then Return
        Key = ControlChars.NullChar
    End Sub

    ''' <summary>
    ''' Lets a number of at most Length digits, Decimals of them after the decimal separator, be
    ''' typed into the TextBox; any other key is swallowed.
    ''' </summary>
    Public Sub Decimal_Only(Box As TextBox, e As KeyPressEventArgs, Length As Integer, Decimals As Integer)
        If Char.IsControl(e.KeyChar) Then Return
        Dim Separator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim Text As String = Box.Text.Remove(Box.SelectionStart, Box.SelectionLength).Insert(Box.SelectionStart, e.KeyChar)
        Dim Parts() As String = Text.Split({Separator}, StringSplitOptions.None)
        Dim Valid As Boolean = (Char.IsDigit(e.KeyChar) OrElse e.KeyChar.ToString() = Separator) AndAlso Parts.Length <= 2 AndAlso
                               Parts(0).Length <= Length - Decimals AndAlso (Parts.Length = 1 OrElse (Decimals > 0 AndAlso Parts(1).Length <= Decimals))
        If Not Valid Then e.Handled = True
    End Sub

    ''' <summary>Shows the number with thousands separators and as many decimals as its Tag says (none without one).</summary>
    Public Sub Format_Number_Tag(Box As Control)
        If Not IsNumeric(Box.Text) Then Return
        Dim Decimals As Integer = If(IsNumeric(Box.Tag), CInt(Box.Tag), 0)
        Box.Text = CDbl(Box.Text).ToString("N" & Decimals)
    End Sub

#End Region

#Region "Colours"

    ''' <summary>The stored TGIS number of a colour name: its ARGB value read unsigned ("White" gives 4294967295).</summary>
    Public Function Get_Argb_DrawingColor_To_TgisColor(Color_Name As String) As String
        Return CUInt(Color.FromName(Color_Name).ToArgb() And &HFFFFFFFFL).ToString()
    End Function

    ''' <summary>The name of the listed colour of a stored TGIS number; "" when no listed colour has it.</summary>
    Public Function Get_Name_Color_TgisColor_To_DrawingColor(Tgis_Color As String) As String
        Dim Argb As Integer = Get_DrawingColor(Tgis_Color).ToArgb()
        For Each Name In Color_Names(False)
            If Color.FromName(Name).ToArgb() = Argb Then Return Name
        Next
        Return ""
    End Function

    ''' <summary>The known colour names, each ARGB value once, so that a name and its number round-trip.</summary>
    Friend Function Color_Names(Include_System As Boolean) As List(Of String)
        Dim Seen As New HashSet(Of Integer)
        Dim Names As New List(Of String)
        For Each Known As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim Item = Color.FromKnownColor(Known)
            If (Include_System OrElse Not Item.IsSystemColor) AndAlso Seen.Add(Item.ToArgb()) Then Names.Add(Item.Name)
        Next
        Return Names
    End Function

#End Region

#Region "Sub-tables"

    ''' <summary>
    ''' The id and description boxes (Txt_Id_&lt;table&gt;, Txt_Ds_&lt;table&gt;) of the sub-table that
    ''' Name names: a control of that sub-table or the table itself. Without With_Description only
    ''' the id box.
    ''' </summary>
    Public Function Get_Control_Fields_Sub_Tables(Form As Form, Name As String, Optional With_Description As Boolean = True, Optional Prefix As String = "",
                                                  Optional Search_Children As Boolean = True, Optional Text_Boxes_Only As Boolean = True,
                                                  Optional Visible_Only As Boolean = False, Optional Enabled_Only As Boolean = False,
                                                  Optional Suffix As String = "") As Control()
        Dim Table As String = Get_First_ToUpper(Normalize_Table_Name(Name))
        Dim Found As New List(Of Control)
        For Each Box_Prefix In If(With_Description, {CO_TextBox_Id, CO_TextBox_Description}, {CO_TextBox_Id})
            For Each Ctrl In Form.Controls.Find(Prefix & Box_Prefix & Table & Suffix, Search_Children)
                If Text_Boxes_Only AndAlso Not TypeOf Ctrl Is TextBox Then Continue For
                If Visible_Only AndAlso Not Ctrl.Visible Then Continue For
                If Enabled_Only AndAlso Not Ctrl.Enabled Then Continue For
                Found.Add(Ctrl)
                Exit For
            Next
        Next
        Return Found.ToArray()
    End Function

    ''' <summary>
    ''' Opens the search window over the active rows of the sub-table of the clicked button, under
    ''' Criterion; the row picked goes to the form's Localizar_Sub_Tabelas(id, table).
    ''' </summary>
    Public Sub Search_Sub_Table_Click(Form As Form, Button As Object, Optional Criterion As String = "", Optional Order_By As String = "",
                                      Optional Title As String = "", Optional Include_Inactive As Boolean = False)
        Dim Table As String = Quote_Name(Normalize_Table_Name(Button.Name))
        Dim Where As String = If(Include_Inactive OrElse Not Has_Column(Table, "ativo"), "", "`ativo` = 1")
        If Criterion.Trim.Length > 0 Then Where = If(Where.Length > 0, Where & " AND ", "") & "(" & Criterion & ")"
        Dim Id As Double = Clas_Pesquisa.Pick_Id(Form, Table, Where, Order_By, Title)
        If Id > 0 Then CallByName(Form, CO_Method_Search_Sub_Tables, CallType.Method, Id, Table)
    End Sub

    ''' <summary>Looks up the id typed into a sub-table's id box, when it is left.</summary>
    Public Sub Search_Sub_Table_LostFocus(Form As Form, Sender As Object, Ctrls() As Control, Optional Criterion As String = "", Optional Order_By As String = "")
        Search_Sub_Table_Default(CDbl(IIf(IsNumeric(Sender.Text), Sender.Text, 0)), Quote_Name(Normalize_Table_Name(Sender.Name)), Ctrls, Criterion, "", Order_By)
    End Sub

    ''' <summary>Moves a sub-table to its first, previous, next or last active row, by the Btn_Reg_ button clicked.</summary>
    Public Sub Navigate_Sub_Tables(Button As Object, Ctrls() As Control, Optional Criterion As String = "", Optional Order_By As String = "", Optional Form As Form = Nothing)
        Dim Name As String = Button.Name
        Dim Navigate As String = If(Name.StartsWith(CO_Button_First), CO_Navigate_First, If(Name.StartsWith(CO_Button_Previous), CO_Navigate_Previous,
                                 If(Name.StartsWith(CO_Button_Next), CO_Navigate_Next, CO_Navigate_Last)))
        Dim Current As Double = If(Ctrls.Length > 0 AndAlso IsNumeric(Ctrls(0).Text), CDbl(Ctrls(0).Text), 0)
        Search_Sub_Table_Default(Current, Quote_Name(Normalize_Table_Name(Name)), Ctrls, Criterion, Navigate, Order_By)
    End Sub

    Friend Function Has_Column(Table_Name As String, Column_Name As String) As Boolean
        Return Column_Row(Get_Columns(Table_Name), Column_Name) IsNot Nothing
    End Function

#End Region

End Module
