' Replacement of the TatukGIS GIS SDK's vector layers (which can't be had here). A layer holds its
' shapes as NetTopologySuite features; the shapefile format itself is handed on to the
' NetTopologySuite.IO.Esri.Shapefile package. A layer without a Path keeps its shapes in memory, and
' a KML layer keeps its shapes in memory only: it writes no KML file.
Imports NetTopologySuite.Features
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.IO.Esri

Namespace TatukGIS.NDK

    Public MustInherit Class TGIS_Layer
        ''' <summary>The name the viewer finds the layer by.</summary>
        Public Property Name As String = ""
        ''' <summary>The layer's file; "" keeps the layer in memory.</summary>
        Public Property Path As String = ""
        ''' <summary>The coordinate system written beside the file; Nothing writes none.</summary>
        Public Property CS As TGIS_CSCoordinateSystem
    End Class

    Public Class TGIS_LayerVector
        Inherits TGIS_Layer

        Private ilst_shapes As List(Of IFeature)

        ''' <summary>The layer's shapes with their attributes, read from its file on first use.</summary>
        Public ReadOnly Property Shapes As List(Of IFeature)
            Get
                If ilst_shapes Is Nothing Then ilst_shapes = Read_File()
                Return ilst_shapes
            End Get
        End Property

        Protected Overridable Function Read_File() As List(Of IFeature)
            Return New List(Of IFeature)
        End Function

        Protected Overridable Sub Write_File()
        End Sub

        ''' <summary>
        ''' Replaces this layer's shapes with the shapes of Layer of the given type that touch Extent,
        ''' with their attributes unless Truncate_Attributes, and writes them to Path when it is set.
        ''' Scope is a filter of the SDK's own query language; only "" (every shape) is read here.
        ''' </summary>
        Public Sub ImportLayer(Layer As TGIS_LayerVector, Extent As TGIS_Extent, Shape_Type As TGIS_ShapeType, Scope As String, Truncate_Attributes As Boolean)
            If Layer Is Nothing Then Throw New ArgumentNullException(NameOf(Layer))
            Dim Area As New Envelope(Extent.XMin, Extent.XMax, Extent.YMin, Extent.YMax)
            Dim Imported As New List(Of IFeature)
            For Each Shape In Layer.Shapes
                If Is_Type(Shape.Geometry, Shape_Type) AndAlso Area.Intersects(Shape.Geometry.EnvelopeInternal) Then
                    Imported.Add(New Feature(Shape.Geometry.Copy(), If(Truncate_Attributes, New AttributesTable, Shape.Attributes)))
                End If
            Next
            ilst_shapes = Imported
            If Path.Trim.Length > 0 Then Write_File()
        End Sub

        Private Shared Function Is_Type(Geometry As Geometry, Shape_Type As TGIS_ShapeType) As Boolean
            Select Case Shape_Type
                Case TGIS_ShapeType.Point : Return TypeOf Geometry Is Point
                Case TGIS_ShapeType.MultiPoint : Return TypeOf Geometry Is MultiPoint
                Case TGIS_ShapeType.Arc : Return TypeOf Geometry Is LineString OrElse TypeOf Geometry Is MultiLineString
                Case TGIS_ShapeType.Polygon : Return TypeOf Geometry Is Polygon OrElse TypeOf Geometry Is MultiPolygon
                Case Else : Return True
            End Select
        End Function
    End Class

    ''' <summary>A layer over an ESRI shapefile (.shp with its .shx and .dbf, and a .prj for CS).</summary>
    Public Class TGIS_LayerSHP
        Inherits TGIS_LayerVector

        Protected Overrides Function Read_File() As List(Of IFeature)
            If Path.Trim.Length = 0 OrElse Not IO.File.Exists(Path) Then Return New List(Of IFeature)
            Return Shapefile.ReadAllFeatures(Path).Cast(Of IFeature).ToList()
        End Function

        Protected Overrides Sub Write_File()
            Shapefile.WriteAllFeatures(Shapes, Path, If(CS Is Nothing, Nothing, CS.WKT))
        End Sub
    End Class

    ''' <summary>A KML layer; it keeps its shapes in memory only and writes no file.</summary>
    Public Class TGIS_LayerKML
        Inherits TGIS_LayerVector

        ''' <summary>Takes Layer's shapes into this layer as ImportLayer does, in memory.</summary>
        Public Sub ExportLayer(Layer As TGIS_LayerVector, Extent As TGIS_Extent, Shape_Type As TGIS_ShapeType, Scope As String, Truncate_Attributes As Boolean)
            ImportLayer(Layer, Extent, Shape_Type, Scope, Truncate_Attributes)
        End Sub
    End Class

End Namespace
