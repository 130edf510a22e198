''' <summary>
''' What one form hands another when it opens it.
''' </summary>
Public Module Clas_Forms

    Public Class Call_Forms
        ''' <summary>The record to show on opening; 0 opens empty.</summary>
        Public Property Id As Double = 0
        ''' <summary>Given SQL that limits the records the form may reach; "" reaches all.</summary>
        Public Property Criterion_Owner As String
        ''' <summary>The owner's method, taking the form, called when the form opens.</summary>
        Public Property Method_Add_Form_List As String
        ''' <summary>The owner's method, taking the form, called when the form closes.</summary>
        Public Property Method_Exclude_Form_List As String
        ''' <summary>Text dropped from the sender's form name before the form is picked.</summary>
        Public Property Rule_Alias As String
    End Class

End Module
