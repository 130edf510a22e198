' Replacement of the TatukGIS GIS SDK's WinForms controls (which can't be had here). The viewer is a
' plain stand-in of the SDK's map renderer: it holds its layers and settings and draws none of them.
Imports TatukGIS.NDK

Namespace TatukGIS.NDK.WinForms

    Public Class TGIS_ViewerWnd
        Inherits Panel

        Private ReadOnly ilst_layers As New List(Of TGIS_Layer)

        Public Property KeepScale As Boolean
        Public Property MinZoomSize As Integer
        Public Property Mode As TGIS_ViewerMode
        Public Property SelectionColor As Color
        Public Property SelectionOutlineOnly As Boolean
        Public Property SelectionTransparency As Integer
        Public Property SelectionWidth As Integer

        Public Sub Add(Layer As TGIS_Layer)
            ilst_layers.Add(Layer)
            InvalidateWholeMap()
        End Sub

        ''' <summary>The layer of that name, or Nothing.</summary>
        Public Function [Get](Name As String) As TGIS_Layer
            Return ilst_layers.FirstOrDefault(Function(Layer) String.Equals(Layer.Name, Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Sub InvalidateWholeMap()
            Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Stand-in of the SDK's coordinate-system picker: a plain dialog where the system is typed or
    ''' pasted as well-known text. OK takes it as CS; Cancel keeps the one given.
    ''' </summary>
    Public Class TGIS_ControlCSSystem
        Public Property CS As TGIS_CSCoordinateSystem

        Public Function Execute(Current As TGIS_CSCoordinateSystem) As DialogResult
            Using Dialog As New Form With {.Name = "Frm_CSSystem", .Text = "Sistema de coordenadas", .Width = 480, .Height = 200, .StartPosition = FormStartPosition.CenterScreen}
                Dim Txt_Wkt As New TextBox With {.Name = "Txt_Wkt", .Multiline = True, .Dock = DockStyle.Fill, .Text = If(Current Is Nothing, "", Current.WKT)}
                Dim Btn_Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                Dim Btn_Cancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
                Dialog.Controls.AddRange({Txt_Wkt, Btn_Ok, Btn_Cancel})
                Dialog.AcceptButton = Btn_Ok
                Dialog.CancelButton = Btn_Cancel
                Dim Result = Dialog.ShowDialog()
                If Result = DialogResult.OK Then CS = New TGIS_CSCoordinateSystem(Txt_Wkt.Text)
                Return Result
            End Using
        End Function
    End Class

End Namespace
