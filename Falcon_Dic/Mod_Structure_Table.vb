''' <summary>
''' The database's structure, read from information_schema. A table or column name may come quoted
''' with backticks; a Data_Base of "" means the connection's default database.
''' </summary>
Public Module Mod_Structure_Table

    Private Const Schema As String = "COALESCE(NULLIF(@p0, ''), DATABASE())"

    Private Function Bare(Name As String) As String
        Return Name.Replace("`", "").Trim()
    End Function

    ''' <summary>True when the table or view exists.</summary>
    Public Function Valid_Table_Exists(Table_Name As String, Optional Data_Base As String = "") As Boolean
        Return CLng(Get_Scalar("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = " & Schema & " AND TABLE_NAME = @p1",
                               Data_Base, Bare(Table_Name))) > 0
    End Function

    ''' <summary>The table's columns in their order: name, type, nullable, scale.</summary>
    Public Function Get_Columns(Table_Name As String, Optional Data_Base As String = "") As DataTable
        Return Get_DataTable("SELECT COLUMN_NAME, DATA_TYPE, IS_NULLABLE, NUMERIC_SCALE, COLUMN_COMMENT FROM information_schema.COLUMNS " &
                             "WHERE TABLE_SCHEMA = " & Schema & " AND TABLE_NAME = @p1 ORDER BY ORDINAL_POSITION", Data_Base, Bare(Table_Name))
    End Function

    ''' <summary>The row of Get_Columns for that column (any case); Nothing when the table has none.</summary>
    Friend Function Column_Row(Columns As DataTable, Column_Name As String) As DataRow
        Return Columns.AsEnumerable().FirstOrDefault(Function(Row) CStr(Row("COLUMN_NAME")).ToLower() = Column_Name.ToLower())
    End Function

    ''' <summary>The table's column names, in their order, joined by commas.</summary>
    Public Function Get_Columns_Name(Table_Name As String, Optional Data_Base As String = "") As String
        Return String.Join(",", Get_Columns(Table_Name, Data_Base).AsEnumerable().Select(Function(Row) CStr(Row("COLUMN_NAME"))))
    End Function

    ''' <summary>
    ''' The table's column names that hold Part ("id_" gives id_material, id_tipo_poste, ...); with
    ''' Begins_With, only those that begin with it.
    ''' </summary>
    Public Function Get_Columns_Name_In_Column_Name(Table_Name As String, Part As String, Begins_With As Boolean, Optional Data_Base As String = "") As String()
        Return Get_Columns(Table_Name, Data_Base).AsEnumerable().Select(Function(Row) CStr(Row("COLUMN_NAME"))).
               Where(Function(Name) If(Begins_With, Name.StartsWith(Part, StringComparison.OrdinalIgnoreCase), Name.IndexOf(Part, StringComparison.OrdinalIgnoreCase) >= 0)).ToArray()
    End Function

    Private Function Column_Value(Field As String, Table_Name As String, Column_Name As String, Data_Base As String) As String
        Dim Value = Get_Scalar("SELECT " & Field & " FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = " & Schema &
                               " AND TABLE_NAME = @p1 AND COLUMN_NAME = @p2", Data_Base, Bare(Table_Name), Bare(Column_Name))
        Return If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString())
    End Function

    Public Function Get_Column_Comment(Table_Name As String, Column_Name As String, Optional Data_Base As String = "") As String
        Return Column_Value("COLUMN_COMMENT", Table_Name, Column_Name, Data_Base)
    End Function

    Public Function Get_Data_Type(Table_Name As String, Column_Name As String, Optional Data_Base As String = "") As String
        Return Column_Value("DATA_TYPE", Table_Name, Column_Name, Data_Base)
    End Function

    Public Function Get_Table_Comment(Table_Name As String, Optional Data_Base As String = "") As String
        Dim Value = Get_Scalar("SELECT TABLE_COMMENT FROM information_schema.TABLES WHERE TABLE_SCHEMA = " & Schema & " AND TABLE_NAME = @p1",
                               Data_Base, Bare(Table_Name))
        Return If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString())
    End Function

    ''' <summary>The view vw_&lt;table&gt; when it exists, else the table, quoted.</summary>
    Public Function Get_View_Or_Table(Table_Name As String) As String
        Dim View As String = "`vw_" & Bare(Table_Name) & "`"
        Return If(Valid_Table_Exists(View), View, Quote_Name(Table_Name))
    End Function

End Module
