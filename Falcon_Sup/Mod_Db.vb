Imports MySqlConnector

''' <summary>
''' The connection to Falcon's database. The connection string is the "Falcon" entry of the running
''' program's App.config. Values reach the SQL as parameters @p0, @p1, ... in the order given.
''' </summary>
Public Module Mod_Db

    Public Function Connection_String() As String
        Dim Setting = Configuration.ConfigurationManager.ConnectionStrings("Falcon")
        If Setting Is Nothing Then Throw New Configuration.ConfigurationErrorsException("App.config has no connection string named ""Falcon"".")
        Return Setting.ConnectionString
    End Function

    Private Function New_Command(Connection As MySqlConnection, Sql As String, Values() As Object) As MySqlCommand
        Dim Command As New MySqlCommand(Sql, Connection)
        For Index As Integer = 0 To Values.Length - 1
            Command.Parameters.AddWithValue("@p" & Index, If(Values(Index), DBNull.Value))
        Next
        Return Command
    End Function

    Public Function Get_DataTable(Sql As String, ParamArray Values() As Object) As DataTable
        Using Connection As New MySqlConnection(Connection_String())
            Connection.Open()
            Using Reader = New_Command(Connection, Sql, Values).ExecuteReader()
                Dim Table As New DataTable
                Table.Load(Reader)
                Return Table
            End Using
        End Using
    End Function

    ''' <summary>Runs a statement and returns the rows it touched.</summary>
    Public Function Execute(Sql As String, ParamArray Values() As Object) As Integer
        Using Connection As New MySqlConnection(Connection_String())
            Connection.Open()
            Return New_Command(Connection, Sql, Values).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Runs an insert and returns the id it gave the new row.</summary>
    Public Function Insert(Sql As String, ParamArray Values() As Object) As Long
        Using Connection As New MySqlConnection(Connection_String())
            Connection.Open()
            Dim Command = New_Command(Connection, Sql, Values)
            Command.ExecuteNonQuery()
            Return Command.LastInsertedId
        End Using
    End Function

    Public Function Get_Scalar(Sql As String, ParamArray Values() As Object) As Object
        Using Connection As New MySqlConnection(Connection_String())
            Connection.Open()
            Return New_Command(Connection, Sql, Values).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Quotes a table or column name with backticks, whether or not it came quoted.</summary>
    Public Function Quote_Name(Name As String) As String
        Return "`" & Name.Replace("`", "").Trim() & "`"
    End Function

End Module
