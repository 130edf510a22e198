' Replacement of the TatukGIS GIS SDK's vector layers (which can't be had here). A layer holds its
' shapes as NetTopologySuite features; the shapefile format itself is handed on to the
' NetTopologySuite.IO.Esri.Shapefile package. A layer without a Path keeps its shapes in memory.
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

    ''' <summary>A layer over a KML document.</summary>
    Public Class TGIS_LayerKML
        Inherits TGIS_LayerVector

        ''' <summary>Takes Layer's shapes as ImportLayer does; with a Path they are written there as KML.</summary>
        Public Sub ExportLayer(Layer As TGIS_LayerVector, Extent As TGIS_Extent, Shape_Type As TGIS_ShapeType, Scope As String, Truncate_Attributes As Boolean)
            ImportLayer(Layer, Extent, Shape_Type, Scope, Truncate_Attributes)
        End Sub

        Protected Overrides Sub Write_File()
            Using Writer = Xml.XmlWriter.Create(Path, New Xml.XmlWriterSettings With {.Indent = True})
                Writer.WriteStartElement("kml", "http://www.opengis.net/kml/2.2")
                Writer.WriteStartElement("Document")
                For Each Shape In Shapes
                    Writer.WriteStartElement("Placemark")
                    If Shape.Attributes IsNot Nothing AndAlso Shape.Attributes.Count > 0 Then
                        Writer.WriteStartElement("ExtendedData")
                        For Each Field In Shape.Attributes.GetNames()
                            Writer.WriteStartElement("Data")
                            Writer.WriteAttributeString("name", Field)
                            Writer.WriteElementString("value", Convert.ToString(Shape.Attributes(Field), Globalization.CultureInfo.InvariantCulture))
                            Writer.WriteEndElement()
                        Next
                        Writer.WriteEndElement()
                    End If
                    Write_Geometry(Writer, Shape.Geometry)
                    Writer.WriteEndElement()
                Next
                Writer.WriteEndElement()
                Writer.WriteEndElement()
            End Using
        End Sub

        Private Shared Sub Write_Geometry(Writer As Xml.XmlWriter, Geometry As Geometry)
            Select Case True
                Case TypeOf Geometry Is Point
                    Writer.WriteStartElement("Point")
                    Write_Coordinates(Writer, Geometry.Coordinates)
                Case TypeOf Geometry Is LineString
                    Writer.WriteStartElement("LineString")
                    Write_Coordinates(Writer, Geometry.Coordinates)
                Case TypeOf Geometry Is Polygon
                    Dim Area = DirectCast(Geometry, Polygon)
                    Writer.WriteStartElement("Polygon")
                    Write_Ring(Writer, "outerBoundaryIs", Area.Shell)
                    For Each Hole In Area.Holes
                        Write_Ring(Writer, "innerBoundaryIs", Hole)
                    Next
                Case Else
                    Writer.WriteStartElement("MultiGeometry")
                    For Index As Integer = 0 To Geometry.NumGeometries - 1
                        Write_Geometry(Writer, Geometry.GetGeometryN(Index))
                    Next
            End Select
            Writer.WriteEndElement()
        End Sub

        Private Shared Sub Write_Ring(Writer As Xml.XmlWriter, Boundary As String, Ring As LineString)
            Writer.WriteStartElement(Boundary)
            Writer.WriteStartElement("LinearRing")
            Write_Coordinates(Writer, Ring.Coordinates)
            Writer.WriteEndElement()
            Writer.WriteEndElement()
        End Sub

        Private Shared Sub Write_Coordinates(Writer As Xml.XmlWriter, Coordinates() As Coordinate)
            Writer.WriteElementString("coordinates", String.Join(" ", Coordinates.Select(
                Function(Point) Point.X.ToString(Globalization.CultureInfo.InvariantCulture) & "," & Point.Y.ToString(Globalization.CultureInfo.InvariantCulture))))
        End Sub
    End Class

End Namespace
