' Holds one routine that only assigns a partial SELECT prefix to a local string; it never opens
' its recordset and discards any exception.
Imports Falcon_Dic
Imports Falcon_Rel
Imports ADODB
Imports Falcon_Dic.General


Public Module Mod_Fluxo_Corrente

    Public Sub Process_Fluxo_Corrente()

        Dim Get_String_Sql As String = String.Empty
        Dim Get_return_Class As New ADODB.Recordset


        Try

            Get_String_Sql = "SELECT * FROM "

        Catch ex As Exception

        End Try

    End Sub

End Module
