Namespace DalvoVex.Tests

    ''' <summary>
    ''' Each test builds its own images and drives an mPicEditor through its menu items, then reads
    ''' pixels back from Canvas1.CanvasImage or from a saved file.
    ''' </summary>
    Public Class ImageEditorTests

        ' A PNG of w x h pixels in cor, with the top-left pixel red, in a new folder.
        Private Shared Function imagem(ByVal nome As String, ByVal w As Integer, ByVal h As Integer, ByVal cor As Color) As String
            ' arquivoNovo gives the path in a new folder, so tests never share or overwrite each
            ' other's pictures.
            Dim caminho As String = arquivoNovo(nome)
            Using bmp As New Bitmap(w, h)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(cor)
                End Using
                ' The single red pixel at (0, 0) is the marker that the rotation, flip and info
                ' tests follow; everything else is the uniform fill colour.
                bmp.SetPixel(0, 0, Color.FromArgb(255, 0, 0))
                bmp.Save(caminho, Imaging.ImageFormat.Png)
            End Using
            Return caminho
        End Function

        Private Shared Function editor(ByVal caminho As String) As mPicEditor
            Dim f As New mPicEditor
            f.Show()
            ' ampliarPic loads the file into the editor's canvas; the tests also call it again
            ' later to reload the untouched original between filters.
            f.ampliarPic(caminho)
            Return f
        End Function

        Private Shared Function pixel(ByVal f As mPicEditor, ByVal x As Integer, ByVal y As Integer) As Color
            ' Reads the canvas's current image, so each assertion sees the result of every edit
            ' applied so far, not the file on disk.
            Return CType(f.Canvas1.CanvasImage, Bitmap).GetPixel(x, y)
        End Function

        <Fact>
        Public Sub CinzaRodar90ESalvarPng_DaImagemCinzentaDeLadosTrocados()
            ' Two editors are open at once so that closing one can be checked not to damage the
            ' other's picture.
            Dim outro As mPicEditor = editor(imagem("outra.png", 5, 5, Color.Green))
            Dim f As mPicEditor = editor(imagem("foto.png", 40, 20, Color.FromArgb(200, 40, 10)))
            ' Closing another editor leaves this one's picture whole.
            outro.Close()
            ' Greyscale then a 90° turn: the 40 x 20 picture is saved as 20 x 40, and pixel (5,
            ' 30) lies in the filled area, away from the marker.
            f.EscalaZinza_Img.PerformClick()
            f.rodar_90.PerformClick()
            Dim saida As String = arquivoNovo("cinza.png")
            ' responder clicks Salvar como and answers the file dialog with saida; the ".png" name
            ' is what the format check on the saved file relies on.
            responder(Sub() f.SalvarComo.PerformClick(), Sub(d) escolherArquivo(d, saida))
            f.Close()

            Using bmp As New Bitmap(saida)
                Assert.Equal(Imaging.ImageFormat.Png.Guid, bmp.RawFormat.Guid)
                Assert.Equal(New Size(20, 40), bmp.Size)
                Dim c As Color = bmp.GetPixel(5, 30)
                Assert.True(c.R = c.G AndAlso c.G = c.B, c.ToString)
                ' Weighted grey of (200, 40, 10): 0.299*200 + 0.587*40 + 0.114*10 = 59.8 + 23.48 +
                ' 1.14 = 84.42, inside 80..90.
                Assert.InRange(CInt(c.R), 80, 90) ' luminance of (200, 40, 10)
                ' Turned clockwise: the red top-left corner, now grey, is at the top right.
                Assert.Equal(CInt(bmp.GetPixel(19, 0).R), CInt(bmp.GetPixel(19, 0).B))
                ' Grey of pure red is 0.299*255 = 76.2, hence 74..80; clockwise turning sends (0,
                ' 0) of a 40-wide, 20-high picture to (20-1-0, 0) = (19, 0).
                Assert.InRange(CInt(bmp.GetPixel(19, 0).R), 74, 80)
            End Using
        End Sub

        <Fact>
        Public Sub BrilhoMais50_ClareiaUmaImagemEscura()
            Dim f As mPicEditor = editor(imagem("escura.png", 10, 10, Color.FromArgb(30, 20, 10)))
            responder(Sub() f.brilho_Img.PerformClick(),
                      Sub(d)
                          CType(d, cfgBrightnessForm).BrightnessValue = 50
                          d.DialogResult = DialogResult.OK
                      End Sub)
            ' Brightness +50 adds 50 to each channel: 30 -> 80, 20 -> 70, 10 -> 60.
            Assert.Equal(Color.FromArgb(80, 70, 60), pixel(f, 5, 5))
            ' Cancel leaves the picture as it is.
            responder(Sub() f.brilho_Img.PerformClick(),
                      Sub(d)
                          CType(d, cfgBrightnessForm).BrightnessValue = 100
                          d.DialogResult = DialogResult.Cancel
                      End Sub)
            ' Still (80, 70, 60): the value 100 typed before Cancel was not applied.
            Assert.Equal(Color.FromArgb(80, 70, 60), pixel(f, 5, 5))
            f.Close()
        End Sub

        <Fact>
        Public Sub Gama_DialogoAbreNeutroEGamaMaiorQue1Clareia()
            Dim f As mPicEditor = editor(imagem("g.png", 10, 10, Color.FromArgb(64, 64, 64)))
            Dim inicio As Double() = Nothing
            responder(Sub() f.gama_Img.PerformClick(),
                      Sub(d)
                          Dim g As cfgGammaForm = CType(d, cfgGammaForm)
                          inicio = {g.RedComponent, g.GreenComponent, g.BlueComponent}
                          d.DialogResult = DialogResult.OK
                      End Sub)
            ' The gamma dialog starts at 1.0 for all three channels, and accepting it unchanged
            ' leaves 64 as 64.
            Assert.Equal({1.0R, 1.0R, 1.0R}, inicio)
            Assert.Equal(Color.FromArgb(64, 64, 64), pixel(f, 5, 5))
            responder(Sub() f.gama_Img.PerformClick(),
                      Sub(d)
                          CType(d, cfgGammaForm).RedComponent = 2
                          d.DialogResult = DialogResult.OK
                      End Sub)
            ' 255 * (64/255)^(1/2) = 128: only red changes.
            Assert.Equal(Color.FromArgb(128, 64, 64), pixel(f, 5, 5))
            f.Close()
        End Sub

        <Fact>
        Public Sub Contraste_AumentaAfastaDoMeioEMenos100DaCinzentoUniforme()
            Dim f As mPicEditor = editor(imagem("c.png", 10, 10, Color.FromArgb(100, 160, 128)))
            responder(Sub() f.Contraste_Img.PerformClick(),
                      Sub(d)
                          CType(d, cfgContrastForm).ContrastValue = 100
                          d.DialogResult = DialogResult.OK
                      End Sub)
            ' Factor 4 around the middle (127.5): 100 -> 17, 160 -> 258 (kept at 255), 128 -> 130.
            Assert.Equal(Color.FromArgb(17, 255, 130), pixel(f, 5, 5))
            responder(Sub() f.Contraste_Img.PerformClick(),
                      Sub(d)
                          CType(d, cfgContrastForm).ContrastValue = -100
                          d.DialogResult = DialogResult.OK
                      End Sub)
            ' At -100 all channels, whatever their start (100, 160, 128), end on the same 128
            ' grey.
            Assert.Equal(Color.FromArgb(128, 128, 128), pixel(f, 5, 5))
            f.Close()
        End Sub

        <Fact>
        Public Sub FiltrosEInverter_MudamOsCanaisCertos()
            Dim caminho As String = imagem("f.png", 4, 4, Color.FromArgb(100, 150, 200))
            Dim f As mPicEditor = editor(caminho)
            f.filtroVermelho.PerformClick()
            ' The red filter keeps only the red channel of (100, 150, 200); the other two go to 0.
            Assert.Equal(Color.FromArgb(100, 0, 0), pixel(f, 2, 2))
            ' Reload the original before each filter; otherwise green after red would leave a
            ' black picture.
            f.ampliarPic(caminho)
            f.filtroVerde.PerformClick()
            Assert.Equal(Color.FromArgb(0, 150, 0), pixel(f, 2, 2))
            f.ampliarPic(caminho)
            f.filtroAzul.PerformClick()
            Assert.Equal(Color.FromArgb(0, 0, 200), pixel(f, 2, 2))
            f.InverterCor_Img.PerformClick()
            ' Inversion is 255 minus each channel of (0, 0, 200): 255, 255, 55.
            Assert.Equal(Color.FromArgb(255, 255, 55), pixel(f, 2, 2))
            f.Close()
        End Sub

        <Fact>
        Public Sub Rodar180E270EVirar_LevamOCantoVermelhoAoSitioCerto()
            Dim f As mPicEditor = editor(imagem("r.png", 6, 4, Color.White))
            ' A 270° turn of the 6 x 4 picture gives 4 x 6, and the marker at (0, 0) moves to the
            ' bottom-left, (0, 6-1) = (0, 5).
            f.rodar_270.PerformClick()
            Assert.Equal(New Size(4, 6), f.Canvas1.CanvasImage.Size)
            Assert.Equal(Color.FromArgb(255, 0, 0), pixel(f, 0, 5))
            f.rodar_90.PerformClick()
            ' rodar_90 undoes the 270° turn, marker back at (0, 0); the horizontal flip then sends
            ' it to (6-1, 0) = (5, 0).
            f.virarHorizontal.PerformClick()
            Assert.Equal(Color.FromArgb(255, 0, 0), pixel(f, 5, 0))
            f.virarVertical.PerformClick()
            ' The vertical flip sends (5, 0) to (5, 4-1) = (5, 3).
            Assert.Equal(Color.FromArgb(255, 0, 0), pixel(f, 5, 3))
            f.rodar_180.PerformClick()
            ' A 180° turn maps (5, 3) to (6-1-5, 4-1-3) = (0, 0).
            Assert.Equal(Color.FromArgb(255, 0, 0), pixel(f, 0, 0))
            f.Close()
        End Sub

        <Fact>
        Public Sub Informacoes_MostramNomeETamanhoEmPixeis()
            ' A folder path over 50 characters shows its first 15, "..." and the innermost folder.
            Dim pasta As String = Path.Combine(Path.GetDirectoryName(imagem("x.png", 1, 1, Color.Blue)), "Ilustrados")
            Directory.CreateDirectory(pasta)
            File.Move(imagem("praia.png", 30, 12, Color.Blue), Path.Combine(pasta, "praia.png"))
            Dim f As mPicEditor = editor(Path.Combine(pasta, "praia.png"))
            ' The turn is made before asking for information, so the dimensions shown are those of
            ' the edited canvas: 30 x 12 becomes "12 x 30".
            f.rodar_90.PerformClick()
            f.info_Img.PerformClick()
            ' Exactly one cfgImageInfo window must be open; Single fails on none or several.
            Dim info As cfgImageInfo = Application.OpenForms.OfType(Of cfgImageInfo).Single
            ' The test folder path is expected to exceed 50 characters, so the location label is
            ' shortened to its first 15 characters, "...", the separator and "Ilustrados".
            Assert.Equal(pasta.Substring(0, 15) & "..." & Path.DirectorySeparatorChar & "Ilustrados", info.Controls("lblImageLocation").Text)
            Assert.Equal("praia", info.Controls("lblImageName").Text)
            Assert.Equal(".png", info.Controls("lblImageExtension").Text)
            Assert.Equal("12 x 30", info.Controls("lblImageDimension").Text)
            info.Close()
            f.Close()

            ' A name with no extension is shown whole, with an empty extension.
            f = editor(imagem("mapa", 4, 4, Color.Red))
            f.info_Img.PerformClick()
            info = Application.OpenForms.OfType(Of cfgImageInfo).Single
            Assert.Equal("mapa", info.Controls("lblImageName").Text)
            Assert.Equal("", info.Controls("lblImageExtension").Text)
            info.Close()
            f.Close()
        End Sub

        <Fact>
        Public Sub AbrirOutraImagem_MostraANovaNoEditor()
            Dim f As mPicEditor = editor(imagem("a.png", 10, 10, Color.Green))
            Dim outra As String = imagem("b.png", 25, 15, Color.Yellow)
            responder(Sub() f.Abrir_Img.PerformClick(), Sub(d) escolherArquivo(d, outra))
            ' After Abrir the canvas holds the new 25 x 15 image and the canvas is 200 larger each
            ' way: 225 x 215.
            Assert.Equal(New Size(25, 15), f.Canvas1.CanvasImage.Size)
            Assert.Equal(New Size(225, 215), f.Canvas1.CanvasSize)
            f.info_Img.PerformClick()
            Dim info As cfgImageInfo = Application.OpenForms.OfType(Of cfgImageInfo).Single
            Assert.Equal("b", info.Controls("lblImageName").Text)
            info.Close()
            f.Close()
        End Sub

        <Fact>
        Public Sub ZoomDeUmModulo_MostraAImagemNoEditorAberto()
            ' entrar opens the main window with every store open; the Finally hides it and closes
            ' the stores even if an assertion fails.
            Dim mdi As mMDIParent = entrar()
            Try
                Dim f As New mPicEditor
                f.MdiParent = mdi
                f.Show()
                f.ampliarPic(imagem("um.png", 10, 10, Color.Green))
                Application.DoEvents()
                ' myPicEditor takes its picture from pathAtualPic, so the path is set before the
                ' call.
                pathAtualPic = imagem("dois.png", 33, 22, Color.Green)
                mdi.myPicEditor()
                ' The editor already open is reused and activated, not a second one created; its
                ' canvas again grows by 200 each way, 33 x 22 -> 233 x 222.
                Assert.Same(f, mdi.ActiveMdiChild)
                Assert.Equal(New Size(33, 22), f.Canvas1.CanvasImage.Size)
                Assert.Equal(New Size(233, 222), f.Canvas1.CanvasSize)
                f.Close()
            Finally
                mdi.Hide()
                doBas.CloseAll()
            End Try
        End Sub

        <Fact>
        Public Sub CopiarImagem_PoeNaAreaDeTransferencia()
            Dim f As mPicEditor = editor(imagem("copia.png", 7, 9, Color.Green))
            Clipboard.Clear()
            f.copy_Img.PerformClick()
            ' Mono's clipboard reports the image but cannot give it back in the same process.
            Assert.True(Clipboard.ContainsImage())
            f.Close()
        End Sub

        <Fact>
        Public Sub TamanhoEPosicaoDaJanela_SaoGuardadosAoFechar()
            Dim f As mPicEditor = editor(imagem("t.png", 5, 5, Color.Green))
            f.Size = New Size(512, 345)
            f.Location = New Point(33, 44)
            ' Closing keeps the size and place; the next editor opened takes them, as g shows.
            f.Close()
            Dim g As mPicEditor = editor(imagem("t2.png", 5, 5, Color.Green))
            Assert.Equal(New Size(512, 345), g.Size)
            Assert.Equal(New Point(33, 44), g.Location)
            g.Close()
        End Sub

    End Class

End Namespace
