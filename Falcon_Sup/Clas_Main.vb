''' <summary>
''' Main settings shared by every form: the database, the message box title, the signed-in user.
''' </summary>
Public Class Clas_Main

    Public Class Integracao
        ''' <summary>Falcon's database (schema), as the connection string names it.</summary>
        Public Shared ReadOnly Property BD_Falcon As String
            Get
                Return New MySqlConnector.MySqlConnectionStringBuilder(Connection_String()).Database
            End Get
        End Property
    End Class

    Public Shared ReadOnly Property Default_MessageBox_System As String = "Falcon"

    ''' <summary>The signed-in user; Nothing until the host signs one in.</summary>
    Public Shared Property User_Table As Clas_User = Nothing

    ''' <summary>Places the form over the middle of its owner.</summary>
    Public Shared Sub Center_Form_By_Owner(Form As Form, Owner As Form)
        Form.StartPosition = FormStartPosition.Manual
        Form.Left = Owner.Left + (Owner.Width - Form.Width) \ 2
        Form.Top = Owner.Top + (Owner.Height - Form.Height) \ 2
    End Sub

    ''' <summary>Who saves now: the signed-in user's login, else the system's user name.</summary>
    Public Shared ReadOnly Property User_Login As String
        Get
            Return If(User_Table Is Nothing, Environment.UserName, User_Table.Login)
        End Get
    End Property

End Class

''' <summary>A row of the `usuarios` table: the user's login and the map viewer settings.</summary>
Public Class Clas_User
    Public Property Login As String
    Public Property Vd_backcolor As String
    Public Property Vd_font_name As String
    Public Property Vd_selectioncolor As String
    Public Property Vd_selectionoutlineonly As Integer
    Public Property Vd_seleciontransparency As Integer
    Public Property Vd_selectionwidth As Integer

    ''' <summary>Reads the active user of that login; Nothing when there is none.</summary>
    Public Shared Function Load(Login As String) As Clas_User
        Dim Rows = Get_DataTable("SELECT * FROM `usuarios` WHERE `login` = @p0 AND `ativo` = 1", Login)
        If Rows.Rows.Count = 0 Then Return Nothing
        Dim Row = Rows.Rows(0)
        Return New Clas_User With {.Login = Row("login"), .Vd_backcolor = Row("vd_backcolor"), .Vd_font_name = Row("vd_font_name"),
                                   .Vd_selectioncolor = Row("vd_selectioncolor"), .Vd_selectionoutlineonly = Row("vd_selectionoutlineonly"),
                                   .Vd_seleciontransparency = Row("vd_seleciontransparency"), .Vd_selectionwidth = Row("vd_selectionwidth")}
    End Function
End Class
