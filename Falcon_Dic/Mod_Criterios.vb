''' <summary>
''' Criteria that tie a detail table to the record a form shows.
''' </summary>
Public Module Mod_Criterios

    ''' <summary>
    ''' The criterion of the rows of Detail_Table that belong to the form's record: the form's
    ''' table is id_&lt;table&gt; in the detail ("`id_cnf_layer_rules` = 5" for the Rules form).
    ''' </summary>
    Public Function Get_Criterion_Sub_Table_Dependecy(Form As Form, Detail_Table As String, Optional Reserved_1 As Boolean = False, Optional Reserved_2 As Boolean = False) As String
        Dim Id As Double = 0
        For Each Box In Form.Controls.Find("Txt_Id", True)
            If IsNumeric(Box.Text) Then Id = CDbl(Box.Text)
        Next
        Return Quote_Name("id_" & Normalize_Table_Name(Form.Name)) & " = " & Id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
