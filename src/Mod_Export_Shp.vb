' Exports the viewer's vector layer to a shapefile the user picks, after asking for a coordinate
' system. Export_Shp runs the whole flow: it shows a save dialog, checks the extension, calls
' Cs_Type, then imports polygons into a new SHP layer. The chosen system is kept in the
' module-level itg_CS and Text_EdCs, so it carries over from one export to the next.
Imports Falcon_Dic
Imports Falcon_Rel
Imports ADODB
Imports Falcon_Dic.General

Imports TatukGIS.NDK
Imports TatukGIS.NDK.WinForms


Public Module Mod_Export_Shp

    ''' <summary>
    ''' Seeds the dialog and stays unchanged when the dialog is not confirmed, so a cancelled choice
    ''' reuses the last system, or Nothing before any choice was made.
    ''' </summary>
    Public itg_CS As TGIS_CSCoordinateSystem
    Public dlg As New TGIS_ControlCSSystem
    Public Text_EdCs As String = String.Empty


    Private Sub Cs_Type()

        If dlg.Execute(itg_CS) = Windows.Forms.DialogResult.OK Then

            itg_CS = dlg.CS
            Text_EdCs = itg_CS.WKT

        End If
    End Sub


    ''' <summary>
    ''' Exports only when the chosen file ends in ".shp", in any letter case; other names pass
    ''' silently, and an error is shown to the user.
    ''' </summary>
    Public Sub Export_Shp(ByRef pgis As TGIS_ViewerWnd)

        Dim layer As TGIS_LayerVector = Nothing
        Dim ext As TGIS_Extent = New TGIS_Extent()
        Dim shapeType As TGIS_ShapeType = Nothing
        Dim removeAttributes As Boolean = Nothing

        Dim dlgSave As System.Windows.Forms.FileDialog = New System.Windows.Forms.SaveFileDialog()
        Dim ext_shp As String = String.Empty


        Try

            dlgSave.FileName = ""

            If dlgSave.ShowDialog() = DialogResult.OK Then

                ext_shp = System.IO.Path.GetExtension(dlgSave.FileName)

                If String.Compare(ext_shp.ToLower(), ".shp") = 0 Then

                    ' The coordinate system written beside the shapefile (.prj).
                    Cs_Type()

                    layer = New TGIS_LayerSHP()
                    ' The whole-world extent keeps shapes from being left out because of their
                    ' area.
                    ext = TGIS_Utils.GisWholeWorld()
                    removeAttributes = False


                    shapeType = TGIS_ShapeType.Polygon

                    Try
                        layer.Path = dlgSave.FileName
                        layer.CS = itg_CS
                        ' The source is the viewer layer fetched with an empty name and cast to
                        ' vector; a failing cast is caught and shown by the inner handler.
                        layer.ImportLayer(DirectCast(pgis.[Get](""), TGIS_LayerVector), ext, shapeType, "", removeAttributes)

                    Catch ex As Exception
                        MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Module
