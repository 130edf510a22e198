Imports NetTopologySuite.Features
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.IO.Esri

''' <summary>
''' The host's exports of the shapefile on its command line, and the current-flow routine.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class Export_Tests

    ''' <summary>
    ''' This text is typed into the coordinate-system dialog and must reappear byte for byte in the
    ''' exported .prj.
    ''' </summary>
    Private Const Wkt As String = "GEOGCS[""WGS 84"",DATUM[""WGS_1984"",SPHEROID[""WGS 84"",6378137,298.257223563]],PRIMEM[""Greenwich"",0],UNIT[""degree"",0.0174532925199433]]"
    Private Folder As String
    Private Main As Host.Forms_List_Main

    ''' <summary>Two polygons (one with a hole) and a point, with a name and a number each.</summary>
    <SetUp>
    Public Sub Open()
        ' A folder of its own per test keeps the tests' files apart; Close deletes it with
        ' everything the exports wrote.
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "falcon_export_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim Factory As New GeometryFactory()
        ' Builds a closed ring for a Size × Size square: five coordinates, the last repeating the
        ' first.
        Dim Square = Function(X As Double, Y As Double, Size As Double) Factory.CreateLinearRing({New Coordinate(X, Y), New Coordinate(X, Y + Size), New Coordinate(X + Size, Y + Size), New Coordinate(X + Size, Y), New Coordinate(X, Y)})
        ' The first square is 10 × 10 with a 2 × 2 hole, so 100 − 4 = 96; the second is 5 × 5 =
        ' 25. The area values match these.
        Dim Shapes As New List(Of IFeature) From {
            New Feature(Factory.CreatePolygon(Square(0, 0, 10), {Square(2, 2, 2)}), New AttributesTable From {{"nome", "Quadra A"}, {"area", 96.0}}),
            New Feature(Factory.CreatePolygon(Square(20, 0, 5)), New AttributesTable From {{"nome", "Quadra B"}, {"area", 25.0}})}
        Shapefile.WriteAllFeatures(Shapes, IO.Path.Combine(Folder, "quadras.shp"))
        ' The host is given the shapefile's path as if on its command line.
        Main = New Host.Forms_List_Main(IO.Path.Combine(Folder, "quadras.shp"))
        Main.Show()
    End Sub

    <TearDown>
    Public Sub Close()
        Main.Close()
        Main.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub

    Private Function Answer_Export(File_Name As String) As Dialogs
        Return New Dialogs(Handler:=Sub(Window)
                                        If Window.Name = "Frm_CSSystem" Then
                                            Ctl(Of TextBox)(Window, "Txt_Wkt").Text = Wkt
                                            Window.DialogResult = DialogResult.OK
                                        Else
                                            Save_As(Window, IO.Path.Combine(Folder, File_Name))
                                        End If
                                    End Sub)
    End Function

    <Test>
    Public Sub Export_Shp_Writes_The_Viewers_Polygons_With_Their_Attributes()
        Using Answers = Answer_Export("saida.shp")
            DirectCast(Main.Controls.Find("Btn_Export_Shp", True)(0), Button).PerformClick()
            ' The coordinate system is asked for after the file name, so its dialog is the last
            ' window seen.
            Assert.That(Answers.Windows.Last(), [Is].EqualTo("Frm_CSSystem"))
        End Using
        Dim Written = Shapefile.ReadAllFeatures(IO.Path.Combine(Folder, "saida.shp"))
        Dim Source = Shapefile.ReadAllFeatures(IO.Path.Combine(Folder, "quadras.shp"))
        Assert.That(Written.Length, [Is].EqualTo(2))
        For Index As Integer = 0 To 1
            ' Features are compared by index, so the export must keep the source's order and exact
            ' coordinates.
            Assert.That(Written(Index).Geometry.EqualsExact(Source(Index).Geometry), [Is].True)
            Assert.That(Written(Index).Attributes("nome") & " " & Written(Index).Attributes("area"), [Is].EqualTo(Source(Index).Attributes("nome") & " " & Source(Index).Attributes("area")))
        Next
        Assert.That(IO.File.Exists(IO.Path.Combine(Folder, "saida.shx")) And IO.File.Exists(IO.Path.Combine(Folder, "saida.dbf")), [Is].True)
        ' TGIS_LayerSHP writes CS.WKT beside the shapefile as saida.prj.
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(Folder, "saida.prj")), [Is].EqualTo(Wkt))
    End Sub

    <Test>
    Public Sub Export_Shp_Writes_Nothing_For_Another_Extension()
        Dim Before = IO.Directory.GetFiles(Folder)
        Using Answers = Answer_Export("saida.txt")
            DirectCast(Main.Controls.Find("Btn_Export_Shp", True)(0), Button).PerformClick()
            ' With a non-.shp name only the save dialog appears, and the folder's files stay the
            ' same.
            Assert.That(Answers.Windows.Count, [Is].EqualTo(1), "no coordinate system asked")
        End Using
        Assert.That(IO.Directory.GetFiles(Folder), [Is].EquivalentTo(Before))
    End Sub

    <Test>
    Public Sub Export_Kml_Exports_Through_A_Kml_Layer()
        Dim Before = IO.Directory.GetFiles(Folder)
        Assert.DoesNotThrow(Sub() DirectCast(Main.Controls.Find("Btn_Export_Kml", True)(0), Button).PerformClick())
        ' TGIS_LayerKML.ExportLayer only imports into memory, so no file appears.
        Assert.That(IO.Directory.GetFiles(Folder), [Is].EquivalentTo(Before), "a layer without a Path keeps its shapes in memory")
    End Sub

    <Test>
    Public Sub Process_Fluxo_Corrente_Runs()
        Assert.DoesNotThrow(Sub() Falcon_Plg.Mod_Fluxo_Corrente.Process_Fluxo_Corrente())
    End Sub

End Class
