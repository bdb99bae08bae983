Namespace DalvoVex.Tests

    ''' <summary>
    ''' The Contatos window (mContatos) on its store (cCont): contacts with their fields, a country code and
    ''' one photo each (path &amp; numPic &amp; ".jpg"). Driven through the window's own buttons; each test has
    ''' its own folder.
    ''' </summary>
    Public Class ContatosTests

        ''' <summary>Opens the store as cxLogin.load_Fichas does and shows the window.</summary>
        Private Shared Function abrir(ByVal pasta As String) As mContatos
            ' A new store object and a record holding only the folder; openFiles fills the rest of
            ' udtFic from that folder.
            doFic = New GreatMark.cCont
            udtFic = New typFic With {.path = pasta}
            doFic.openFiles(udtFic)
            ' mostrar shows the window and waits on picFic, the control each record's photo loads
            ' into.
            Return IlustradosTests.mostrar(Of mContatos)(Function(f) f.picFic)
        End Function

        Private Shared Sub fechar(ByVal f As mContatos)
            f.Close()
            ' Pending messages run before the files close, so the window finishes closing first.
            Application.DoEvents()
            closeFic()
        End Sub

        Private Shared Function campos(ByVal f As mContatos) As String()
            ' The order of these fields matches the expected arrays in the tests below.
            Return {f.TextTit.Text, f.cxProfissao.Text, f.cxDataNasce.Text, f.cxMail.Text, f.cxSite.Text, f.cxCompanyName.Text,
                    f.cxAddress.Text, f.cxCity.Text, f.cxStateProvince.Text, f.cxPostalCode.Text, f.cxCountry.Text, f.cxTeleMovel.Text}
        End Function

        ''' <summary>Types a contact (name and every field from nome) into the screen, with a country and a photo.</summary>
        Private Shared Sub escrever(ByVal f As mContatos, ByVal nome As String, ByVal cidade As String, ByVal profissao As String,
                                    ByVal pais As Integer, ByVal foto As Integer)
            f.TextTit.Text = nome
            f.cxProfissao.Text = profissao
            ' Date, house number, postal code and phone end in foto: 11 gives "01/02/1911", "nº
            ' 11", "1000-011", "912345611".
            f.cxDataNasce.Text = "01/02/19" & foto
            f.cxMail.Text = nome & "@exemplo.pt"
            f.cxSite.Text = "www." & nome & ".pt"
            f.cxCompanyName.Text = "Empresa " & nome
            f.cxAddress.Text = "Rua de " & nome & ", nº " & foto
            f.cxCity.Text = cidade
            f.cxStateProvince.Text = "Estado " & nome
            f.cxPostalCode.Text = "1000-0" & foto
            f.cxCountry.Text = "Portugal"
            f.cxTeleMovel.Text = "9123456" & foto
            ' pais is an index into the country-code list, not a code.
            f.listaCodigoPais.SelectedIndex = pais
            f.rtfDoc.Text = "notas de " & nome
            ' Inserting saves the pending contact first, then writes the photo under its number.
            IlustradosTests.inserir(f, foto)
        End Sub

        Private Shared Function tresContatos(ByVal pasta As String) As mContatos
            ' Ana and Bruno go under "Amigos" and Carla under a new "Colegas"; photos 11, 12 and
            ' 13, whose widths the tests read back as those numbers.
            Dim f As mContatos = abrir(pasta)
            f.TextTip.Text = "Amigos"
            escrever(f, "Ana", "Lisboa", "Médica", 107, 11)
            f.newTit.PerformClick()
            escrever(f, "Bruno", "Porto", "Engenheiro", 177, 12)
            f.newTip.PerformClick()
            f.TextTip.Text = "Colegas"
            escrever(f, "Carla", "Faro", "Professora", 8, 13)
            Return f
        End Function

        ''' <summary>A button that shows another contact (and its photo).</summary>
        Private Shared Sub clicar(ByVal f As mContatos, ByVal botao As Object)
            ' CallByName lets any control with PerformClick be passed; esperar waits for picFic's
            ' photo after the click.
            IlustradosTests.esperar(f.picFic, Sub() CallByName(botao, "PerformClick", CallType.Method))
        End Sub

        <Fact>
        Public Sub TresContatosComCamposPaisEFoto_FicamAoReiniciar_CadaUmComASuaFoto()
            Dim pasta As String = IlustradosTests.pastaImagens()
            ' The contacts are written and the store closed, so everything below is read back from
            ' the folder.
            fechar(tresContatos(pasta))

            Dim f As mContatos = abrir(pasta)
            Assert.Equal(3, udtFic.totTits)
            Assert.Equal({"Ana", "Médica", "01/02/1911", "Ana@exemplo.pt", "www.Ana.pt", "Empresa Ana", "Rua de Ana, nº 11", "Lisboa",
                          "Estado Ana", "1000-011", "Portugal", "912345611"}, campos(f))
            Assert.Equal(107, f.listaCodigoPais.SelectedIndex)
            Assert.Equal("notas de Ana", f.rtfDoc.Text.TrimEnd())
            Assert.Equal(pasta & udtFic.numPic & ".jpg", f.picFic.ImageLocation)
            ' Each contact's photo number is kept so the end can check the three are distinct.
            Dim fotos As New List(Of Integer) From {udtFic.numPic}
            Assert.Equal(11, IlustradosTests.largura(pasta & udtFic.numPic & ".jpg"))
            clicar(f, f.nextTit)
            Assert.Equal("Bruno", f.TextTit.Text)
            Assert.Equal("Engenheiro", f.cxProfissao.Text)        ' profissão and the record date are not swapped
            Assert.True(IsDate(Global.DalvoVex.My.MyProject.Forms.mMDIParent.dataRec.Text))
            Assert.Equal("Porto", f.cxCity.Text)
            Assert.Equal(177, f.listaCodigoPais.SelectedIndex)
            Assert.Equal(12, IlustradosTests.largura(pasta & udtFic.numPic & ".jpg"))
            fotos.Add(udtFic.numPic)
            clicar(f, f.nextTip)
            Assert.Equal({"Carla", "Professora", "01/02/1913", "Carla@exemplo.pt", "www.Carla.pt", "Empresa Carla", "Rua de Carla, nº 13",
                          "Faro", "Estado Carla", "1000-013", "Portugal", "912345613"}, campos(f))
            Assert.Equal(8, f.listaCodigoPais.SelectedIndex)
            Assert.Equal(13, IlustradosTests.largura(pasta & udtFic.numPic & ".jpg"))
            fotos.Add(udtFic.numPic)
            ' Three distinct numbers mean each contact points at its own photo file.
            Assert.Equal(3, fotos.Distinct().Count())
            fechar(f)
        End Sub

        <Fact>
        Public Sub ProcurarPorCidadeEPorProfissao_MostraOContatoCerto()
            Dim f As mContatos = tresContatos(IlustradosTests.pastaImagens())
            f.txProcurar.Text = "porto"
            ' Index 9 searches the city field; the lower-case "porto" still finds "Porto".
            f.cboSch.SelectedIndex = 9
            ' The search starts from Carla, the last one written, and the test expects it to reach
            ' Bruno earlier in the store.
            clicar(f, f.frenteSch)
            Assert.Equal("Bruno", f.TextTit.Text)
            Assert.Equal("Amigos", f.TextTip.Text)
            Assert.Equal("Porto", f.cxCity.SelectedText)
            Assert.Equal(177, f.listaCodigoPais.SelectedIndex)
            ' A match shows the first tab, where the city field is.
            Assert.Equal(0, f.TabControl1.SelectedIndex)
            f.txProcurar.Text = "médica"
            ' Index 6 searches the profession field.
            f.cboSch.SelectedIndex = 6
            clicar(f, f.frenteSch)
            Assert.Equal("Ana", f.TextTit.Text)
            Assert.Equal("Lisboa", f.cxCity.Text)
            Assert.Equal("notas de Ana", f.rtfDoc.Text.TrimEnd())
            ' Ana is record 1; there is no blank first record ahead of her.
            Assert.Equal("1", f.recNumber.Text)
            fechar(f)
        End Sub

        <Fact>
        Public Sub FichaDoContato_NoPrevio_ListaOsCampos()
            Dim f As mContatos = tresContatos(IlustradosTests.pastaImagens())
            ' firstTip moves to Ana, so the report is built from her record.
            clicar(f, f.firstTip)
            f.bEditarDocs.PerformClick()
            Dim previo As mPrevio = Global.DalvoVex.My.MyProject.Forms.mMDIParent.MdiChildren.OfType(Of mPrevio)().Last()
            Dim texto As String = previo.rtfDoc.Text
            For Each linha As String In {"Tipo Contato: Amigos", "Nome: Ana", "Profissão: Médica", "Empresa: Empresa Ana",
                                         "e-Mail: Ana@exemplo.pt", "Cidade: Lisboa", "Código Postal: 1000-011", "notas de Ana"}
                Assert.Contains(linha, texto)
            Next
            previo.Close()
            fechar(f)
        End Sub

        <Fact>
        Public Sub OrdenarContatos_OsCamposEAFotoSeguemOContato()
            Dim pasta As String = IlustradosTests.pastaImagens()
            Dim f As mContatos = abrir(pasta)
            f.TextTip.Text = "Amigos"
            escrever(f, "Zé", "Braga", "Pintor", 5, 15)
            f.newTit.PerformClick()
            escrever(f, "Alice", "Évora", "Actriz", 6, 16)
            clicar(f, f.firstTit)
            ' After sorting by name Alice comes first, with her city, country code and photo 16.
            clicar(f, f.sortTits)
            Assert.Equal("Alice", f.TextTit.Text)
            Assert.Equal("Évora", f.cxCity.Text)
            Assert.Equal(6, f.listaCodigoPais.SelectedIndex)
            Assert.Equal(16, IlustradosTests.largura(pasta & udtFic.numPic & ".jpg"))
            ' After Desfragmentar, Zé must still have his own fields and photo 15.
            clicar(f, f.Desfragmentar)
            clicar(f, f.nextTit)
            Assert.Equal("Zé", f.TextTit.Text)
            Assert.Equal("Pintor", f.cxProfissao.Text)
            Assert.Equal(15, IlustradosTests.largura(pasta & udtFic.numPic & ".jpg"))
            fechar(f)
        End Sub

    End Class

End Namespace
