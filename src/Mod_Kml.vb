' Writes a vector layer out through a new TGIS_LayerKML, passing on the caller's extent, shape
' type and scope.
Imports TatukGIS.NDK

Public Module Mod_Kml
    Public Sub Teste_kml_kmz(p_layer As TGIS_LayerVector, p_extent As TGIS_Extent, p_type As TGIS_ShapeType, p_scope As String)
        With New TGIS_LayerKML()
            .ExportLayer(p_layer, p_extent, p_type, p_scope, False)
        End With
    End Sub

End Module
