''' <summary>
''' Reports of the registration tables.
''' </summary>
Public Module Clas_Relatorios

    ''' <summary>
    ''' A print preview of the records of Table_Name (through its view when there is one): model 1
    ''' lists each record on a row, its columns side by side, under the table's comment, on as
    ''' many A4 pages as it takes. The pages are drawn here, so no printer needs to be installed.
    ''' </summary>
    Public Sub Print_Cadastro_Falcon_Tipo_Modelo(Form As Form, Table_Name As String, Model As Integer)
        Dim Rows = Get_DataTable("SELECT * FROM " & Get_View_Or_Table(Table_Name) & " ORDER BY `id`")
        Dim Columns = Rows.Columns.Cast(Of DataColumn).Where(Function(Column) Not {"dt_cadastro", "dt_movimentacao", "ds_usuario"}.Contains(Column.ColumnName)).ToList()
        Dim Title As String = Get_Table_Comment(Table_Name)
        If Title.Length = 0 Then Title = Table_Name
        Dim Pages As New FlowLayoutPanel With {.Name = "Flp_Paginas", .Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
        Dim Next_Row As Integer = 0
        Do
            Dim Page As New Bitmap(827, 1169)
            Using Canvas = Graphics.FromImage(Page), Header As New Font("Arial", 12, FontStyle.Bold), Body As New Font("Arial", 8)
                Dim Margin As New Rectangle(60, 60, Page.Width - 120, Page.Height - 120)
                Dim Width As Single = Margin.Width / Math.Max(1, Columns.Count)
                Dim Line As Single = Body.GetHeight(Canvas)
                Dim Y As Single = Margin.Top
                Canvas.Clear(Color.White)
                Canvas.DrawString(Title, Header, Brushes.Black, Margin.Left, Y)
                Y += Header.GetHeight(Canvas) * 2
                For Index As Integer = 0 To Columns.Count - 1
                    Canvas.DrawString(Columns(Index).ColumnName, Body, Brushes.Black, Margin.Left + Index * Width, Y)
                Next
                Y += Line * 1.5F
                While Next_Row < Rows.Rows.Count
                    Dim Cells = Columns.Select(Function(Column) Rows.Rows(Next_Row)(Column).ToString()).ToList()
                    ' The row takes its tallest cell as wrapped in its column's width.
                    Dim Height = Math.Max(Line, Cells.Max(Function(Cell) Canvas.MeasureString(Cell, Body, New SizeF(Width, Margin.Height)).Height))
                    If Y + Height > Margin.Bottom Then Exit While
                    For Index As Integer = 0 To Columns.Count - 1
                        Canvas.DrawString(Cells(Index), Body, Brushes.Black, New RectangleF(Margin.Left + Index * Width, Y, Width, Height))
                    Next
                    Y += Height
                    Next_Row += 1
                End While
            End Using
            Pages.Controls.Add(New PictureBox With {.Image = Page, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
        Loop While Next_Row < Rows.Rows.Count
        Using Preview As New Form With {.Name = "Frm_Visualizar_Impressao", .Text = "Visualizar impressão - " & Title, .Width = 900, .Height = 700,
                                        .StartPosition = FormStartPosition.CenterParent}
            Preview.Controls.Add(Pages)
            Preview.ShowDialog(Form)
        End Using
    End Sub

End Module
