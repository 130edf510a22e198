''' <summary>
''' Name and text helpers: control and form names to table names, title case, table comments.
''' </summary>
Public Module Mod_Head

    ''' <summary>Control-name prefixes that stand before a table name, longest first.</summary>
    Private ReadOnly Name_Prefixes() As String = {"Frm_Cadastro_", "Btn_Cadastro_", "Btn_Localiza_", "Btn_Reg_Prox_", "Btn_Reg_Pri_",
                                                  "Btn_Reg_Ant_", "Btn_Reg_Ult_", "Txt_Id_", "Txt_Ds_", "Dwg_"}

    ''' <summary>
    ''' The table behind a form or control name: "Frm_Cadastro_Cnf_Layer" and "Btn_Cadastro_Cnf_Layer"
    ''' give "cnf_layer", "Dwg_Cnf_Layer_Rules_Det" gives "cnf_layer_rules_det"; backticks are dropped.
    ''' </summary>
    Public Function Normalize_Table_Name(Name As String) As String
        Dim Result As String = Name.Replace("`", "").Trim()
        For Each Prefix In Name_Prefixes
            If Result.StartsWith(Prefix, StringComparison.OrdinalIgnoreCase) Then
                Result = Result.Substring(Prefix.Length)
                Exit For
            End If
        Next
        Return Result.ToLower()
    End Function

    ''' <summary>
    ''' Title case: each word, split by spaces or underscores, starts upper case and goes on lower
    ''' case ("cnf_layer_rules" gives "Cnf_Layer_Rules"). Only_First cases the first letter alone.
    ''' </summary>
    Public Function Get_First_ToUpper(Text As String, Optional Only_First As Boolean = False) As String
        If String.IsNullOrEmpty(Text) Then Return Text
        If Only_First Then Return Char.ToUpper(Text(0)) & Text.Substring(1)
        Dim Letters = Text.ToLower().ToCharArray()
        For Index As Integer = 0 To Letters.Length - 1
            If Index = 0 OrElse Letters(Index - 1) = " "c OrElse Letters(Index - 1) = "_"c Then Letters(Index) = Char.ToUpper(Letters(Index))
        Next
        Return New String(Letters)
    End Function

    ''' <summary>A table comment as a list shows it: "Cadastro de Materiais" gives "Materiais".</summary>
    Public Function Normalize_Table_Comment_Cadastre(Comment As String) As String
        Dim Result As String = If(Comment, "").Trim()
        For Each Prefix In {"Cadastro de ", "Cadastro "}
            If Result.StartsWith(Prefix, StringComparison.OrdinalIgnoreCase) Then Return Result.Substring(Prefix.Length).Trim()
        Next
        Return Result
    End Function

End Module
