' Stand-in for ADODB's Recordset (a COM class; there is no COM here). The plug-in only creates one.
Public Class Recordset
End Class
