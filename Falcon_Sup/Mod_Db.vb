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

    ''' <summary>Runs the command of Sql and Values on a connection of its own.</summary>
    Private Function Run(Of T)(Sql As String, Values() As Object, Action As Func(Of MySqlCommand, T)) As T
        Using Connection As New MySqlConnection(Connection_String())
            Connection.Open()
            Dim Command As New MySqlCommand(Sql, Connection)
            For Index As Integer = 0 To Values.Length - 1
                Command.Parameters.AddWithValue("@p" & Index, If(Values(Index), DBNull.Value))
            Next
            Return Action(Command)
        End Using
    End Function

    Public Function Get_DataTable(Sql As String, ParamArray Values() As Object) As DataTable
        Return Run(Sql, Values, Function(Command)
                                    Dim Table As New DataTable
                                    Using Reader = Command.ExecuteReader()
                                        Table.Load(Reader)
                                    End Using
                                    Return Table
                                End Function)
    End Function

    ''' <summary>Runs a statement and returns the rows it touched.</summary>
    Public Function Execute(Sql As String, ParamArray Values() As Object) As Integer
        Return Run(Sql, Values, Function(Command) Command.ExecuteNonQuery())
    End Function

    ''' <summary>Runs an insert and returns the id it gave the new row.</summary>
    Public Function Insert(Sql As String, ParamArray Values() As Object) As Long
        Return Run(Sql, Values, Function(Command)
                                    Command.ExecuteNonQuery()
                                    Return Command.LastInsertedId
                                End Function)
    End Function

    Public Function Get_Scalar(Sql As String, ParamArray Values() As Object) As Object
        Return Run(Sql, Values, Function(Command) Command.ExecuteScalar())
    End Function

    ''' <summary>Quotes a table or column name with backticks, whether or not it came quoted.</summary>
    Public Function Quote_Name(Name As String) As String
        Return "`" & Name.Replace("`", "").Trim() & "`"
    End Function

End Module
