Imports TatukGIS.NDK

''' <summary>
''' Combo boxes: their lists (colours, the map's pen and brush styles, label positions and
''' alignments, font families, a table's columns) and how the owner-drawn ones are drawn.
''' </summary>
Public Module Clas_dic_comb

    Private Sub Load_Items(Box As ComboBox, Items As IEnumerable(Of String))
        Box.BeginUpdate()
        Box.Items.Clear()
        Box.Items.AddRange(Items.Cast(Of Object).ToArray())
        Box.EndUpdate()
    End Sub

    ''' <summary>The named colours, each colour once; system colours only with Include_System.</summary>
    Public Sub Load_Color_In_ComboBox(Box As ComboBox, Include_System As Boolean)
        Load_Items(Box, Color_Names(Include_System))
    End Sub

    Public Sub Load_Tgis_PenStyle_In_ComboBox(Box As ComboBox)
        Load_Items(Box, [Enum].GetNames(GetType(TGIS_PenStyle)))
    End Sub

    Public Sub Load_Tgis_BrushStyle_In_ComboBox(Box As ComboBox)
        Load_Items(Box, [Enum].GetNames(GetType(TGIS_BrushStyle)))
    End Sub

    Public Sub Load_Tgis_LabelPosition_In_ComboBox(Box As ComboBox)
        Load_Items(Box, [Enum].GetNames(GetType(TGIS_LabelPosition)))
    End Sub

    Public Sub Load_Tgis_LabelAlignment_In_ComboBox(Box As ComboBox)
        Load_Items(Box, [Enum].GetNames(GetType(TGIS_LabelAlignment)))
    End Sub

    Public Sub Load_FontFamily_In_ComboBox(Box As ComboBox)
        Load_Items(Box, FontFamily.Families.Select(Function(Family) Family.Name))
    End Sub

    ''' <summary>The columns of the table (or view), in their order.</summary>
    Public Sub Load_Tables_Fields_In_ComboBox(Box As ComboBox, Table_Name As String)
        Load_Items(Box, Get_Columns_Name(Table_Name).Split({","c}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    ''' <summary>Draws a colour item: a swatch of the colour, then its name.</summary>
    Public Sub ComboBoxColor_DrawItem(sender As Object, e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim Name As String = sender.Items(e.Index).ToString()
            Dim Swatch As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 20, e.Bounds.Height - 4)
            Using Fill As New SolidBrush(Color.FromName(Name)), Text As New SolidBrush(e.ForeColor)
                e.Graphics.FillRectangle(Fill, Swatch)
                e.Graphics.DrawRectangle(Pens.Black, Swatch)
                e.Graphics.DrawString(Name, e.Font, Text, e.Bounds.Left + 26, e.Bounds.Top + 1)
            End Using
        End If
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>Draws a font family's name in that family.</summary>
    Public Sub ComboBoxFontFamily_DrawItem(sender As Object, e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim Name As String = sender.Items(e.Index).ToString()
            Using Face As New Font(Name, e.Font.Size), Text As New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(Name, Face, Text, e.Bounds.Left + 2, e.Bounds.Top + 1)
            End Using
        End If
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>Draws a plain text item of a style list.</summary>
    Public Sub ComboBox_DropDownList_StyleDropDown_DrawItem(sender As Object, e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Using Text As New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(sender.Items(e.Index).ToString(), e.Font, Text, e.Bounds.Left + 2, e.Bounds.Top + 1)
            End Using
        End If
        e.DrawFocusRectangle()
    End Sub

End Module
