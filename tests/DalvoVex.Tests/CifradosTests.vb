Namespace DalvoVex.Tests

    ''' <summary>
    ''' The Cifrados window (mEncrypted), the cipher and the .crypt / .CryptPlus files.
    ''' </summary>
    Public Class CifradosTests

        ''' <summary>
        ''' The opening of the RTF that a RichTextBox produces here. The cipher tests use it to tell
        ''' whether decrypting gave RTF back.
        ''' </summary>
        Private Const cabecalho As String = "{\rtf1\ansi\ansicpg1252"

        ''' <summary>
        ''' With no folder, it makes a fresh application folder with a Cifrados subfolder. With a
        ''' folder, it reopens that same store, as a restart would. It fills the shared doBas, doCif
        ''' and udtCif and opens the store's files before the window is created and shown.
        ''' </summary>
        Private Shared Function abrirCif(Optional ByVal pasta As String = Nothing) As mEncrypted
            If pasta Is Nothing Then
                pathApl = novaPasta()
                pasta = pathApl & "Cifrados\"
            End If
            doBas = New caBasic.cBasic
            doCif = New GreatMark.cCif
            udtCif = New varCif With {.path = pasta}
            Directory.CreateDirectory(pasta)
            doCif.openFiles(udtCif)
            udtLic.ylicenca_FromLogin = False
            Dim f As New mEncrypted
            f.Show()
            Return f
        End Function

        ''' <summary>
        ''' Closes the three handles that openFiles put in udtCif. Each reopen in a test comes after
        ''' this.
        ''' </summary>
        Private Shared Sub fecharLoja()
            doCif.closeFiles(udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf)
        End Sub

        ''' <summary>
        ''' Bolds the whole text after typing it, so a test can later check that formatting survived
        ''' encrypting.
        ''' </summary>
        Private Shared Sub escrever(ByVal f As mEncrypted, ByVal tipo As String, ByVal titulo As String, ByVal texto As String)
            f.TextTip.Text = tipo
            f.TextTit.Text = titulo
            f.rtfDoc.Text = texto
            f.rtfDoc.SelectAll()
            f.rtfDoc.SelectionFont = New Font(f.rtfDoc.Font, FontStyle.Bold)
        End Sub

        ''' <summary>
        ''' Types the password and runs the window's own encrypt handler, as the button would.
        ''' </summary>
        Private Shared Sub cifrar(ByVal f As mEncrypted, ByVal senha As String)
            f.textCryptPassWord.Text = senha
            DocsTests.clicar(f, "cmdCifrando_Click")
        End Sub

        <Fact>
        Public Sub Cifrado_FicaCifradoAoReiniciar_SoASenhaCertaMostraOTexto()
            Dim f As mEncrypted = abrirCif()
            escrever(f, "Bancos", "Conta", "pin 1234")
            ' The password box takes the keys while its drop-down is open; the text takes them after.
            f.bCryptPlus.ShowDropDown()
            Application.DoEvents()
            Assert.True(f.textCryptPassWord.Focused)
            f.bCryptPlus.HideDropDown()
            Application.DoEvents()
            Assert.True(f.rtfDoc.Focused)
            cifrar(f, "senha")
            ' After encrypting, the editor shows the "Texto cifrado!" placeholder in place of the
            ' text. stopCmd False means the window's commands are not left blocked.
            Assert.Equal("Texto cifrado!", f.rtfDoc.Text)
            Assert.False(CBool(DocsTests.privado(f, "stopCmd")))
            f.Close()
            fecharLoja()

            ' Reopened on the same folder: type and title come back as typed, and the text is
            ' still the placeholder.
            Dim g As mEncrypted = abrirCif(udtCif.path)
            Assert.Equal("Bancos", g.TextTip.Text)
            Assert.Equal("Conta", g.TextTit.Text)
            Assert.Equal("Texto cifrado!", g.rtfDoc.Text)
            g.textDesCryptPassWord.Text = "errada"
            DocsTests.clicar(g, "cmdDecifrando_Click")
            ' A wrong password leaves the placeholder as it was.
            Assert.Equal("Texto cifrado!", g.rtfDoc.Text)
            g.textDesCryptPassWord.Text = "senha"
            DocsTests.clicar(g, "cmdDecifrando_Click")
            Assert.Equal("pin 1234", g.rtfDoc.Text)
            ' The "\b" shows that the bold set by escrever came back. The RTF itself was
            ' encrypted, not just the plain text.
            Assert.Contains("\b", g.rtfDoc.Rtf)
            g.Close()                                    ' viewing only: the record stays encrypted
            fecharLoja()
            ' Read straight from the store after the decrypted view closed: the first record's
            ' ynCrypt flag is still set. stopCmd starts True, so asserting False shows that
            ' strNomeTit cleared it.
            doCif.openFiles(udtCif)
            Dim ynCrypt As Boolean, stopCmd As Boolean = True
            doCif.strNomeTit(0, udtCif.hdlTit, udtCif.hdlRtf, 1, 0, 0, "", "", 0, ynCrypt, stopCmd)
            Assert.True(ynCrypt)
            Assert.False(stopCmd)
            fecharLoja()
        End Sub

        <Fact>
        Public Sub FicheiroCrypt_GuardadoEAbertoEmPreviosPelaJanelaDaSenha_SoComASenhaCerta()
            ' The password window and Prévios open as MDI children, so the main window must be
            ' shown and is searched for them.
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            mdi.Show()
            Dim f As mEncrypted = abrirCif()
            escrever(f, "Bancos", "Conta", "pin 1234")
            cifrar(f, "senha")
            Dim ficheiro As String = novaPasta() & "conta.crypt"
            ' The save dialog is answered with the file path. The saved .crypt holds the text
            ' already encrypted with "senha".
            responder(Sub() DocsTests.clicar(f, "mnuSaveRtfCrypt_Click"), Sub(d) escolherArquivo(d, ficheiro))
            Assert.True(File.Exists(ficheiro))

            ' Picks the crypt filter (index 4) in Open and chooses the file. It then types the
            ' password into the single cxPassWord child and presses OK, returning what responder
            ' collected from that click.
            Dim pedir = Function(senha As String) As List(Of String)
                            dlgOpen.FilterIndex = 4                                  ' Open..., type crypt
                            responder(Sub() DocsTests.clicar(f, "OpenToolStripButton_Click"), Sub(d) escolherArquivo(d, ficheiro))
                            Dim janela As cxPassWord = mdi.MdiChildren.OfType(Of cxPassWord)().Single()
                            janela.CryptTxPassWord.Text = senha
                            Return responder(Sub() DocsTests.clicar(janela, "cmfOk_Click"))
                        End Function
            ' A wrong password gives exactly one message and opens no Prévios window.
            Assert.Equal({"Senha inválida: tente outra vez!"}, pedir("errada"))
            Assert.Empty(mdi.MdiChildren.OfType(Of mPrevio)())
            ' " senha " is accepted: spaces around the password do not count.
            Assert.Empty(pedir(" senha "))
            Dim previo As mPrevio = mdi.MdiChildren.OfType(Of mPrevio)().Single()
            Assert.Equal("pin 1234", previo.rtfDoc.Text)
            previo.Close()
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub CryptPlus_GuardadoNosPrevios_AbreComASenhaCerta()
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            mdi.Show()
            Dim p As New mPrevio With {.MdiParent = mdi}
            p.Show()
            p.rtfDoc.Text = "nota ção"
            p.ActiveControl = p.rtfDoc
            Dim ficheiro As String = novaPasta() & "nota.CryptPlus"
            ' The leading space here and the trailing space in "chave " below both match, for the
            ' same reason.
            p.textCryptPassWord.Text = " chave"
            responder(Sub() DocsTests.clicar(p, "cmdCifrando_Click"), Sub(d) escolherArquivo(d, ficheiro))
            ' The saved file does not hold the plain word.
            Assert.DoesNotContain("nota", File.ReadAllText(ficheiro))
            ' The editor is emptied so the later check proves the text came from the file.
            p.rtfDoc.Text = ""
            p.textDesCryptPassWord.Text = "outra"
            Assert.Equal({"Senha inválida: tente outra vez!"}, responder(Sub() DocsTests.clicar(p, "cmdDecifrando_Click"), Sub(d) escolherArquivo(d, ficheiro)))
            p.textDesCryptPassWord.Text = "chave "
            Assert.Empty(responder(Sub() DocsTests.clicar(p, "cmdDecifrando_Click"), Sub(d) escolherArquivo(d, ficheiro)))
            Assert.Equal("nota ção", p.rtfDoc.Text)         ' Prévios open: the text comes into it
            ' A .crypt is not a CryptPlus file: refused as damaged.
            Dim bas As New caBasic.cBasic
            ' Output of strEncryptMelorada given to my_Encode with False fails with a
            ' FormatException. The two formats are not interchangeable.
            Assert.ThrowsAny(Of FormatException)(Sub() bas.my_Encode(bas.strEncryptMelorada(p.rtfDoc.Rtf, "chave"), False, "chave"))
            p.Close()
        End Sub

        <Fact>
        Public Sub Cifra_MesmaChamadaNosDoisSentidos_SaidaSoAscii()
            ' The sample text has non-ASCII characters, so the ASCII-only check covers them.
            Dim rb As New RichTextBox With {.Text = "ação €"}
            Dim bas As New caBasic.cBasic
            Dim c1 As String = bas.strEncryptMelorada(rb.Rtf, "k")
            Assert.StartsWith(cabecalho, rb.Rtf)
            Assert.True(c1.All(Function(ch) AscW(ch) < 128))
            ' The same text and key give two different outputs, so each call adds its own salt.
            Assert.NotEqual(c1, bas.strEncryptMelorada(rb.Rtf, "k"))          ' salted
            ' One call serves both ways: applying it to the ciphertext with the same key returns
            ' the original RTF.
            Assert.Equal(rb.Rtf, bas.strEncryptMelorada(c1, "k"))
            ' "K" is not "k": a key differing only in case does not give RTF back.
            Assert.False(bas.strEncryptMelorada(c1, "K").StartsWith(cabecalho))
        End Sub

        <Fact>
        Public Sub Procurar_EncontraRegistoCifrado_MostraTextoCifradoSemPrenderAJanela()
            Dim f As mEncrypted = abrirCif()
            escrever(f, "Bancos", "Conta secreta", "pin 1234")
            cifrar(f, "senha")
            ' The new record keeps the type typed before encrypting.
            DocsTests.clicar(f, "newTit_Click")
            Assert.Equal("Bancos", f.TextTip.Text)          ' the type typed before encrypting stays
            escrever(f, "Bancos", "Aberta", "visivel")
            DocsTests.clicar(f, "newTit_Click")
            escrever(f, "Bancos", "Outra", "nada")
            ' An empty search box keeps the pending edit.
            f.txProcurar.Text = ""
            ' Empty search, then first and last: these moves store the pending "Outra" record,
            ' giving 3 titles.
            DocsTests.clicar(f, "frenteSch_Click")
            DocsTests.clicar(f, "firstTit_Click")
            DocsTests.clicar(f, "lastTit_Click")
            Assert.Equal("Outra", f.TextTit.Text)
            Assert.Equal(3, udtCif.totTits)
            ' The encrypted text is not searched; its title is.
            f.txProcurar.Text = "1234"
            ' Index 2 searches the text. The match sits only in the encrypted text, so the search
            ' ends with a single message.
            f.cboSch.SelectedIndex = 2
            Assert.Single(responder(Sub() DocsTests.clicar(f, "frenteSch_Click")))
            f.txProcurar.Text = "secreta"
            f.cboSch.SelectedIndex = 1
            ' Index 1 searches titles and lands on the encrypted record. It shows the placeholder,
            ' and stopCmd stays False so the window stays usable.
            DocsTests.clicar(f, "frenteSch_Click")
            Assert.Equal("Conta secreta", f.TextTit.Text)
            Assert.Equal("Texto cifrado!", f.rtfDoc.Text)
            Assert.False(CBool(DocsTests.privado(f, "stopCmd")))
            f.textDesCryptPassWord.Text = "senha"
            DocsTests.clicar(f, "cmdDecifrando_Click")
            Assert.Equal("pin 1234", f.rtfDoc.Text)
            f.Close()
            fecharLoja()
        End Sub

    End Class

End Namespace
