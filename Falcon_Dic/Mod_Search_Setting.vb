''' <summary>
''' How a grid load treats its criterion.
''' </summary>
Public Module Mod_Search_Setting
    ''' <summary>The load needs a criterion: without one it shows no rows.</summary>
    Public Const SS_Required As Integer = 1
End Module
