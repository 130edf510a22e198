''' <summary>
''' Criteria of the business rules.
''' </summary>
Public Module Mod_Business_Rules

    ''' <summary>Only active rows.</summary>
    Public Function Get_Crietrion_Plot_Active_Generic() As String
        Return "`ativo` = 1"
    End Function

    ''' <summary>
    ''' The Dsh form's sub-table lookups: the rules offered are those of the layer picked; the
    ''' layers are not limited.
    ''' </summary>
    Public Function Get_Criterion_Cnf_Layer_Dsh_Search_Sub_Tables(Form As Form, Sender As Object) As String
        If Normalize_Table_Name(Sender.Name) <> "cnf_layer_rules" Then Return ""
        Dim Layer As Double = 0
        For Each Box In Form.Controls.Find(CO_TextBox_Id & "Cnf_Layer", True)
            If IsNumeric(Box.Text) Then Layer = CDbl(Box.Text)
        Next
        Return "`id_cnf_layer` = " & Layer.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
