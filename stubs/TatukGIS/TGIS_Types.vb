' Replacement of the TatukGIS GIS SDK (which can't be had here): the enums, the extent and the
' coordinate system that the plug-in names, written from its callers.
Namespace TatukGIS.NDK

    Public Enum TGIS_ShapeType
        Unknown
        Point
        MultiPoint
        Arc
        Polygon
    End Enum

    Public Enum TGIS_ViewerMode
        [Select]
        Drag
        Zoom
        Edit
        UserDefined
        ZoomEx
    End Enum

    Public Enum TGIS_PenStyle
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        Clear
    End Enum

    Public Enum TGIS_BrushStyle
        Solid
        Clear
        Horizontal
        Vertical
        FDiagonal
        BDiagonal
        Cross
        DiagCross
    End Enum

    Public Enum TGIS_LabelPosition
        UpLeft
        UpCenter
        UpRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        DownLeft
        DownCenter
        DownRight
        Flow
    End Enum

    Public Enum TGIS_LabelAlignment
        [Single]
        LeftJustify
        Center
        RightJustify
        Follow
    End Enum

    ''' <summary>A rectangle in map units.</summary>
    Public Structure TGIS_Extent
        Public XMin As Double
        Public YMin As Double
        Public XMax As Double
        Public YMax As Double

        Public Sub New(X_Min As Double, Y_Min As Double, X_Max As Double, Y_Max As Double)
            XMin = X_Min : YMin = Y_Min : XMax = X_Max : YMax = Y_Max
        End Sub
    End Structure

    Public NotInheritable Class TGIS_Utils
        ''' <summary>An extent that holds every coordinate.</summary>
        Public Shared Function GisWholeWorld() As TGIS_Extent
            Return New TGIS_Extent(Double.MinValue, Double.MinValue, Double.MaxValue, Double.MaxValue)
        End Function
    End Class

    ''' <summary>A coordinate system, known by its well-known text.</summary>
    Public Class TGIS_CSCoordinateSystem
        Public ReadOnly Property WKT As String

        Public Sub New(Well_Known_Text As String)
            WKT = Well_Known_Text
        End Sub
    End Class

End Namespace
