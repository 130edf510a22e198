' Opens a registration form whose class is chosen from the name of the control that requested it.
' Call_Form gets that name from Get_Form_Name and passes it to Define_Form, which maps it to one
' of four known form classes. The form is shown modelessly over its owner, and the owner can be
' told about it through a method named at run time.
Imports Falcon_Dic.General
Imports Falcon_Dic
Imports Falcon_Rel
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup

Public Module Mod_Forms
    Public Sub Call_Form(ByRef Form_Owner As Form, ByRef sender As Object, ByVal Parameters_Forms As Clas_Forms.Call_Forms)

        ' Set by Define_Form, with a concrete form or Nothing.
        Dim Called_Form As Form = Nothing

        Dim Form_Name_Get As String

        'Obter Nome do Form
        Form_Name_Get = Get_Form_Name(sender, Parameters_Forms).ToString.Replace("_Dmv", "")

        'Define o Form  
        Define_Form(Called_Form, Form_Name_Get, Parameters_Forms)

        'teste de instancia do form
        If Not Called_Form Is Nothing Then
            'Mostra o formulario chamado
            Called_Form.Show(Form_Owner) ' == Chamada Sem Modal !!

            If Not Parameters_Forms.Method_Add_Form_List Is Nothing Then

                If Parameters_Forms.Method_Add_Form_List.Trim.Length > 0 Then

                    ' The owner's method is found by name at run time and receives the new form as
                    ' its only argument; when the name is blank or Nothing, this step is skipped.
                    CallByName(Form_Owner, Parameters_Forms.Method_Add_Form_List, CallType.Method, Called_Form)

                End If
            End If
        End If

    End Sub


#Region "Definição do Form"


    Private Sub Define_Form(ByRef Form_Define As Form, ByVal Form_Name As String, ByVal Parameters_Forms As Clas_Forms.Call_Forms)

        ' For example, "Frm_Cadastro_Cnf_Layer_Dmv" arrives here as "Frm_Cadastro_Cnf_Layer" once
        ' "_Dmv" is removed; any name that is not listed gives Nothing, and Call_Form then shows
        ' nothing.
        Select Case Form_Name

            Case GetType(Frm_Cadastro_Cnf_Layer).Name
                Form_Define = New Frm_Cadastro_Cnf_Layer(Parameters_Forms)

            Case GetType(Frm_Cadastro_Cnf_Layer_Rules).Name
                Form_Define = New Frm_Cadastro_Cnf_Layer_Rules(Parameters_Forms)

            Case GetType(Frm_Cadastro_Cnf_Layer_Dsh).Name
                Form_Define = New Frm_Cadastro_Cnf_Layer_Dsh(Parameters_Forms)

            Case GetType(Frm_Cadastro_Cnf_Layer_Criterions).Name
                Form_Define = New Frm_Cadastro_Cnf_Layer_Criterions(Parameters_Forms)

            Case Else
                Form_Define = Nothing
        End Select

    End Sub

    Private Function Get_Form_Name(ByRef sender As Object, ByVal Parameters_Forms As Clas_Forms.Call_Forms)

        Dim Table_Name_Remove_Aspas As String = Normalize_Table_Name(sender.Name.ToString).ToLower
        Dim Form_Name As String = "Frm_Cadastro_" & Get_First_ToUpper(Table_Name_Remove_Aspas, False)

        If IsNothing(Parameters_Forms.Rule_Alias) = False Then
            If Parameters_Forms.Rule_Alias.Trim.Length > 0 Then
                ' Replace removes every occurrence, so with the alias "_Rules" the name
                ' "Frm_Cadastro_Cnf_Layer_Rules" becomes "Frm_Cadastro_Cnf_Layer".
                Form_Name = Form_Name.Replace(Parameters_Forms.Rule_Alias, "")

            End If
        End If

        Return Form_Name

    End Function

#End Region


End Module
