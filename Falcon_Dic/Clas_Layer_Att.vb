''' <summary>
''' A layer's drawing attributes as .NET drawing objects.
''' </summary>
Public Module Clas_Layer_Att

    ''' <summary>The font of that family and size; each flag that is 1 adds bold, italic, underline, strikeout.</summary>
    Public Function Get_Font(Name As String, Size As Single, Bold As Integer, Italic As Integer, Underline As Integer, Strikeout As Integer) As Font
        Dim Style As FontStyle = If(Bold = 1, FontStyle.Bold, 0) Or If(Italic = 1, FontStyle.Italic, 0) Or
                                 If(Underline = 1, FontStyle.Underline, 0) Or If(Strikeout = 1, FontStyle.Strikeout, 0)
        Return New Font(Name, Size, Style)
    End Function

    ''' <summary>The drawing colour of a stored TGIS colour number.</summary>
    Public Function Get_DrawingColor(Tgis_Color As String) As Color
        Return Color.FromArgb(CInt(CLng(Tgis_Color) - If(CLng(Tgis_Color) > Integer.MaxValue, &H100000000L, 0)))
    End Function

End Module
