Namespace DalvoVex.Tests

    ''' <summary>
    ''' The Ilustrados window (mIllustrated) on its store (cIlus): titles with a chain of pictures, each a
    ''' legend in bdIluPics and a file path &amp; picture number &amp; ".jpg". Driven through the window's own
    ''' buttons; each test has its own folder.
    ''' </summary>
    Public Class IlustradosTests

        ''' <summary>
        ''' A new folder whose path ends in "/": under Mono, GDI+ and PictureBox.LoadAsync see no backslash paths.
        ''' </summary>
        Friend Shared Function pastaImagens() As String
            Return novaPasta().Replace("\", "/")
        End Function

        ''' <summary>
        ''' Runs acao, which loads pic (PictureBox.LoadAsync), and waits for the load: Mono refuses a second
        ''' load while one is running.
        ''' </summary>
        Friend Shared Sub esperar(ByVal pic As PictureBox, ByVal acao As Action)
            Dim feito As Boolean = False
            Dim fim As System.ComponentModel.AsyncCompletedEventHandler = Sub(s, e) feito = True
            AddHandler pic.LoadCompleted, fim
            acao()
            Dim limite As Date = Date.Now.AddSeconds(5)
            While Not feito AndAlso Date.Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            End While
            RemoveHandler pic.LoadCompleted, fim
        End Sub

        ''' <summary>
        ''' The picture menu's Inserir, choosing a new JPEG of the given width (over the picture shown).
        ''' </summary>
        Friend Shared Sub inserir(ByVal f As Form, ByVal largura As Integer)
            Dim fonte As String = pastaImagens() & "foto.jpg"
            Using b As New Bitmap(largura, 8)
                b.Save(fonte, Imaging.ImageFormat.Jpeg)
            End Using
            responder(Sub() DocsTests.clicar(f, "contxInsertPic_Click"), Sub(d) escolherArquivo(d, fonte))
        End Sub

        Friend Shared Function largura(ByVal arquivo As String) As Integer
            Using img As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(arquivo)))
                Return img.Width
            End Using
        End Function

        ''' <summary>
        ''' Shows a module window in the main one (no licence), as mMDIParent opens it, its picture loaded.
        ''' </summary>
        Friend Shared Function mostrar(Of T As {Form, New})(ByVal imagem As Func(Of T, PictureBox)) As T
            doBas = New caBasic.cBasic
            udtLic.ylicenca_FromLogin = False
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            mdi.Show()
            Dim f As New T With {.MdiParent = mdi}
            esperar(imagem(f), AddressOf f.Show)
            Return f
        End Function

        ''' <summary>Opens the store as cxLogin.load_Ilus does and shows the window.</summary>
        Private Shared Function abrir(ByVal pasta As String) As mIllustrated
            doIlu = New GreatMark.cIlus
            udtIlu = New typIlus With {.path = pasta}
            doIlu.openFiles(udtIlu)
            Return mostrar(Of mIllustrated)(Function(f) f.picIlus)
        End Function

        Private Shared Sub fechar(ByVal f As mIllustrated)
            f.Close()
            Application.DoEvents()
            closeIlu()
        End Sub

        ''' <summary>A button that shows another picture.</summary>
        Private Shared Sub clicar(ByVal f As mIllustrated, ByVal botao As Object)
            esperar(f.picIlus, Sub() CallByName(botao, "PerformClick", CallType.Method))
        End Sub

        ''' <summary>
        ''' The blank first title gets three pictures with legends: the first in place, then two new ones.
        ''' </summary>
        Private Shared Function tresImagens(ByVal pasta As String) As mIllustrated
            Dim f As mIllustrated = abrir(pasta)
            f.TextTip.Text = "Viagens"
            f.TextTit.Text = "Lisboa"
            f.txLegenda.Text = "Torre de Belém"
            inserir(f, 11)
            f.newPic.PerformClick()
            f.txLegenda.Text = "Mosteiro xyzzy"
            inserir(f, 12)
            f.newPic.PerformClick()
            f.txLegenda.Text = "Elétrico"
            inserir(f, 13)
            Return f
        End Function

        <Fact>
        Public Sub TresImagensComLegendas_FicamAoReiniciar_EPassamUmaAUma()
            Dim pasta As String = pastaImagens()
            fechar(tresImagens(pasta))

            Dim f As mIllustrated = abrir(pasta)
            Assert.Equal(3, udtIlu.totalPics)
            Assert.Equal("Lisboa", f.TextTit.Text)
            Assert.Equal("Torre de Belém", f.txLegenda.Text)
            Assert.Equal("1", f.numPic.Text)
            Assert.Equal("de 3", f.eTotalPics.Text)
            Assert.Equal(11, f.picIlus.Image.Width)
            clicar(f, f.nextPic)
            Assert.Equal("Mosteiro xyzzy", f.txLegenda.Text)
            Assert.Equal("2", f.numPic.Text)
            Assert.Equal(12, f.picIlus.Image.Width)
            clicar(f, f.lastPic)
            Assert.Equal("Elétrico", f.txLegenda.Text)
            Assert.Equal(13, f.picIlus.Image.Width)
            f.nextPic.PerformClick()                       ' the end of the chain points to itself
            Assert.Equal("3", f.numPic.Text)
            clicar(f, f.previousPic)
            clicar(f, f.previousPic)
            f.previousPic.PerformClick()
            Assert.Equal("Torre de Belém", f.txLegenda.Text)
            ' A legend edited and saved stays with its picture.
            f.txLegenda.Text = "Torre editada"
            f.bAtualizarRec.PerformClick()
            fechar(f)
            f = abrir(pasta)
            Assert.Equal("Torre editada", f.txLegenda.Text)
            fechar(f)
        End Sub

        <Fact>
        Public Sub NovoTituloENovoTipo_TemCadaUmASuaPrimeiraImagem_EAProcuraPorLegendaMostraAImagem()
            Dim pasta As String = pastaImagens()
            Dim f As mIllustrated = tresImagens(pasta)
            f.newTit.PerformClick()
            f.TextTit.Text = "Porto"
            f.txLegenda.Text = "Ribeira"
            inserir(f, 21)
            f.newTip.PerformClick()
            f.TextTip.Text = "Museus"
            f.TextTit.Text = "Prado"
            f.txLegenda.Text = "Sala grande"
            inserir(f, 31)
            Assert.Equal(5, udtIlu.totalPics)
            Assert.Equal(3, udtIlu.totTits)
            Assert.Equal(31, largura(pasta & "5.jpg"))
            clicar(f, f.previousTip)
            clicar(f, f.lastTit)
            Assert.Equal("Porto", f.TextTit.Text)
            Assert.Equal("Ribeira", f.txLegenda.Text)
            Assert.Equal("de 1", f.eTotalPics.Text)
            Assert.Equal(21, f.picIlus.Image.Width)
            ' Legend search: the title and the picture that hold the word, the word selected.
            f.txProcurar.Text = "XYZZY"
            f.cboSch.SelectedIndex = 5
            clicar(f, f.frenteSch)
            Assert.Equal("Lisboa", f.TextTit.Text)
            Assert.Equal("Mosteiro xyzzy", f.txLegenda.Text)
            Assert.Equal("2", f.numPic.Text)
            Assert.Equal("xyzzy", f.txLegenda.SelectedText)
            Assert.Equal(12, f.picIlus.Image.Width)
            clicar(f, f.nextPic)
            Assert.Equal("Elétrico", f.txLegenda.Text)
            fechar(f)
        End Sub

        <Fact>
        Public Sub ApagarAImagemDeUmaLegenda_DeixaAsOutras()
            Dim pasta As String = pastaImagens()
            Dim f As mIllustrated = tresImagens(pasta)
            clicar(f, f.firstPic)
            clicar(f, f.nextPic)
            Dim msgs As List(Of String) = responder(Sub() f.delPic.PerformClick())
            Assert.Single(msgs)
            Assert.False(File.Exists(pasta & "2.jpg"))
            Assert.True(File.Exists(pasta & "1.jpg"))
            Assert.True(File.Exists(pasta & "3.jpg"))
            clicar(f, f.nextPic)
            Assert.Equal("Elétrico", f.txLegenda.Text)
            Assert.Equal(13, f.picIlus.Image.Width)
            clicar(f, f.previousPic)
            Assert.Equal("Mosteiro xyzzy", f.txLegenda.Text)  ' the legend stays
            fechar(f)
        End Sub

        <Fact>
        Public Sub OrdenarTitulosEDesfragmentar_AsImagensSeguemOSeuTitulo()
            Dim f As mIllustrated = abrir(pastaImagens())
            f.TextTip.Text = "Tipo"
            f.TextTit.Text = "Zeta"
            f.txLegenda.Text = "legenda z"
            f.newTit.PerformClick()
            f.TextTit.Text = "Alfa"
            f.txLegenda.Text = "legenda a"
            f.newPic.PerformClick()
            f.txLegenda.Text = "legenda a2"
            clicar(f, f.firstTit)
            clicar(f, f.sortTits)                          ' the first title is reloaded: now Alfa
            Assert.Equal("Alfa", f.TextTit.Text)
            Assert.Equal("legenda a", f.txLegenda.Text)
            Assert.Equal("de 2", f.eTotalPics.Text)
            f.rtfDoc.Text = "um texto mais longo que o anterior"
            clicar(f, f.Desfragmentar)
            Assert.False(CBool(DocsTests.privado(f, "stopCmd")))
            clicar(f, f.lastPic)
            Assert.Equal("legenda a2", f.txLegenda.Text)
            clicar(f, f.nextTit)
            Assert.Equal("Zeta", f.TextTit.Text)
            Assert.Equal("legenda z", f.txLegenda.Text)
            Assert.Equal("de 1", f.eTotalPics.Text)
            fechar(f)
        End Sub

    End Class

End Namespace
