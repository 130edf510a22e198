''' <summary>
''' Single-value reads from a table.
''' </summary>
Public Module Mod_Hand

    ''' <summary>
    ''' The value of Field_Name in the first row of Table_Name under Criterion (given SQL), as text;
    ''' "" when no row matches. Data_Base "" means the default database. Distinct reads distinct
    ''' values; Trim_Value trims the text returned.
    ''' </summary>
    Public Function Get_Value_Field_Table(Field_Name As String, Table_Name As String, Criterion As String, Order_By As String,
                                          Data_Base As String, Distinct As Boolean, Trim_Value As Boolean) As String
        Dim Sql As String = "SELECT " & If(Distinct, "DISTINCT ", "") & Field_Name & " FROM " &
                            If(Data_Base.Trim.Length > 0, Quote_Name(Data_Base) & ".", "") & Table_Name &
                            If(Criterion.Trim.Length > 0, " WHERE " & Criterion, "") &
                            If(Order_By.Trim.Length > 0, " ORDER BY " & Order_By, "") & " LIMIT 1"
        Dim Value = Get_Scalar(Sql)
        Dim Text As String = If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString())
        Return If(Trim_Value, Text.Trim(), Text)
    End Function

End Module
