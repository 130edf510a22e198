Imports Falcon_Dic
Imports Falcon_Sup
Imports TatukGIS.NDK
Imports TatukGIS.NDK.WinForms

''' <summary>
''' The host program's part, and no more: a main window that opens the plug-in's forms through
''' Mod_Forms.Call_Form and keeps the list of the forms open, a map viewer with a layer over the
''' shapefile given on the command line (or an empty one), and its exports.
''' </summary>
Public Module Program

    <STAThread>
    Public Sub Main(Args() As String)
        Application.EnableVisualStyles()
        ' Stand-in sign-in: the user named in App.config, without a password.
        Clas_Main.User_Table = Clas_User.Load(Configuration.ConfigurationManager.AppSettings("Login"))
        Application.Run(New Forms_List_Main(If(Args.Length > 0, Args(0), "")))
    End Sub

End Module

Public Class Forms_List_Main
    Inherits Form

    Public ReadOnly Lst_Forms As New ListBox With {.Name = "Lst_Forms", .Dock = DockStyle.Fill}
    Public ReadOnly Tgvw_Mapa As New TGIS_ViewerWnd With {.Name = "Tgvw_Mapa", .Dock = DockStyle.Right, .Width = 200}

    Public Sub New(Shapefile As String)
        Name = "Forms_List_Main"
        Text = "Falcon"
        ' The main window of the GIS application takes the screen, so the forms centred on it lie on it.
        StartPosition = FormStartPosition.Manual
        Bounds = Screen.PrimaryScreen.WorkingArea
        Controls.Add(Lst_Forms)
        Controls.Add(Tgvw_Mapa)
        Dim Buttons As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 70}
        Controls.Add(Buttons)
        For Each Form_Button In {"Btn_Cadastro_Cnf_Layer:Camadas", "Btn_Cadastro_Cnf_Layer_Rules:Regras", "Btn_Cadastro_Cnf_Layer_Criterions:Critérios",
                                 "Btn_Cadastro_Cnf_Layer_Dsh:Simbologia", "Btn_Export_Shp:Exportar SHP", "Btn_Export_Kml:Exportar KML"}
            Dim Parts = Form_Button.Split(":"c)
            Dim Item As New Button With {.Name = Parts(0), .Text = Parts(1), .AutoSize = True}
            AddHandler Item.Click, AddressOf Button_Click
            Buttons.Controls.Add(Item)
        Next
        ' Without a shapefile the layer has no Path and keeps its shapes in memory.
        Tgvw_Mapa.Add(New TGIS_LayerSHP With {.Path = Shapefile})
    End Sub

    Private Sub Button_Click(sender As Object, e As EventArgs)
        Select Case sender.Name
            Case "Btn_Export_Shp"
                Falcon_Plg.Mod_Export_Shp.Export_Shp(Tgvw_Mapa)
            Case "Btn_Export_Kml"
                Falcon_Plg.Mod_Kml.Teste_kml_kmz(Tgvw_Mapa.Get(""), TGIS_Utils.GisWholeWorld(), TGIS_ShapeType.Polygon, "")
            Case Else
                Falcon_Plg.Mod_Forms.Call_Form(Me, sender, New Clas_Forms.Call_Forms With {.Method_Add_Form_List = "Add_Form_List", .Method_Exclude_Form_List = "Exclude_Form_List"})
        End Select
    End Sub

    Public Sub Add_Form_List(Form As Form)
        Lst_Forms.Items.Add(Form.Text)
    End Sub

    Public Sub Exclude_Form_List(Form As Form)
        Lst_Forms.Items.Remove(Form.Text)
    End Sub

End Class
