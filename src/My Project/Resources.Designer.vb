Namespace My.Resources

    ''' <summary>
    ''' The plug-in's images, embedded from My Project/Images. The art is missing: each is a blank
    ''' placeholder of its size.
    ''' </summary>
    Friend Module Resources

        Private Function Image(Name As String) As Bitmap
            Using Stream = GetType(Resources).Assembly.GetManifestResourceStream("Falcon_Plg." & Name & ".png")
                Return New Bitmap(Drawing.Image.FromStream(Stream))
            End Using
        End Function

        Friend ReadOnly Property Impressora32x32 As Bitmap = Image("Impressora32x32")
        Friend ReadOnly Property _22 As Bitmap = Image("_22")
        Friend ReadOnly Property accept As Bitmap = Image("accept")
        Friend ReadOnly Property add As Bitmap = Image("add")
        Friend ReadOnly Property add16x16 As Bitmap = Image("add16x16")
        Friend ReadOnly Property add_azul16x16 As Bitmap = Image("add_azul16x16")
        Friend ReadOnly Property home As Bitmap = Image("home")
        Friend ReadOnly Property remove As Bitmap = Image("remove")
        Friend ReadOnly Property remove16x16 As Bitmap = Image("remove16x16")
        Friend ReadOnly Property restore_red16x16 As Bitmap = Image("restore_red16x16")
        Friend ReadOnly Property search As Bitmap = Image("search")
        Friend ReadOnly Property search1 As Bitmap = Image("search1")
        Friend ReadOnly Property seta_anterior As Bitmap = Image("seta_anterior")
        Friend ReadOnly Property seta_anterior32x32 As Bitmap = Image("seta_anterior32x32")
        Friend ReadOnly Property seta_primeiro As Bitmap = Image("seta_primeiro")
        Friend ReadOnly Property seta_primeiro32x32 As Bitmap = Image("seta_primeiro32x32")
        Friend ReadOnly Property seta_proximo As Bitmap = Image("seta_proximo")
        Friend ReadOnly Property seta_proximo32x32 As Bitmap = Image("seta_proximo32x32")
        Friend ReadOnly Property seta_ultimo As Bitmap = Image("seta_ultimo")
        Friend ReadOnly Property seta_ultimo32x32 As Bitmap = Image("seta_ultimo32x32")
        Friend ReadOnly Property start32x32 As Bitmap = Image("start32x32")

    End Module

End Namespace
