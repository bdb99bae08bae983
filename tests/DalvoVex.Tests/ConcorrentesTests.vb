Namespace DalvoVex.Tests

    Public Class ConcorrentesTests

        ' Starts the program in a new folder, runs the test and closes every window and file, even
        ' when the test fails (VB has 255 file numbers, kept per calling assembly: the program's files
        ' are closed by the program's own FileClose).
        Private Shared Sub comPrograma(ByVal teste As Action(Of mMDIParent))
            ' entrar() returns the MDI parent that every helper and test below drives; the Finally
            ' block runs even when teste throws an assertion failure.
            Dim mdi As mMDIParent = entrar()
            Try
                teste(mdi)
            Finally
                ' Each child is closed in its own Try, so one window that fails to close does not
                ' stop the others or skip the reset and file closing after the loop.
                For Each c As Form In mdi.MdiChildren
                    Try
                        c.Close()
                    Catch ex As Exception
                    End Try
                Next
                ' The 50-record list test turns this flag on; clearing it here means each test
                ' starts without it, which the ten-record limit test relies on.
                udtLic.ylicenca_FromLogin = False
                doBas.CloseAll()
            End Try
        End Sub

        ' Opens the Concorrentes window as the main menu does, in the program started by entrar().
        Private Shared Function abrir(ByVal mdi As mMDIParent) As mConcorrente
            ' The flag is cleared before each opening, including the reopening done by reiniciar.
            ynLoadCon = False
            mdi.moduloSelect(7)
            ' Last() takes the most recent mConcorrente child and throws if moduloSelect opened
            ' none.
            Dim f As mConcorrente = mdi.MdiChildren.OfType(Of mConcorrente).Last()
            esperarLogo(f)
            Return f
        End Function

        ' Mono's PictureBox takes no LoadAsync while one runs: after a click that loads a record the
        ' logo is let finish loading, as it would by the time a user clicks again.
        Private Shared Sub esperarLogo(ByVal f As mConcorrente)
            ' The wait is a fixed 400 ms of message pumping; the window passed in is not
            ' inspected.
            Dim fim As Date = Date.Now.AddMilliseconds(400)
            Do While Date.Now < fim
                Application.DoEvents()
            Loop
        End Sub

        Private Shared Sub clicar(ByVal f As mConcorrente, ByVal b As Button)
            ' A click that moves to another record is always followed by the same logo wait.
            b.PerformClick()
            esperarLogo(f)
        End Sub

        ' Runs a job that asks for a file and answers with arquivo (made by arquivoNovo). The dialog
        ' starts in the file's small folder: Mono's starts on a Desktop folder that may not exist and
        ' stops on that message, and it lists a large folder slowly.
        Private Shared Sub abrirArquivo(ByVal acao As Action, ByVal arquivo As String)
            ' dlgOpen is shared, so its folder is set before acao shows it.
            dlgOpen.InitialDirectory = Path.GetDirectoryName(arquivo)
            ' responder runs acao and hands the dialog that appears to escolherArquivo, which
            ' answers it with arquivo.
            responder(acao, Sub(d) escolherArquivo(d, arquivo))
        End Sub

        ' "Abrir outra pasta", answering the folder dialog with pasta.
        Private Shared Sub abrirPasta(ByVal f As mConcorrente, ByVal pasta As String)
            ' The button shows the folder dialog; the answer fills the shared
            ' folder_Browser_Dialog's SelectedPath and returns OK, so the window reads pasta as
            ' the user's choice.
            responder(Sub() f.abrirDataBase.PerformClick(),
                      Sub(d)
                          folder_Browser_Dialog.SelectedPath = pasta
                          d.DialogResult = DialogResult.OK
                      End Sub)
            esperarLogo(f)
        End Sub

        ' Closes the window and the files, opens them again as the login does and reopens the window.
        Private Shared Function reiniciar(ByVal mdi As mMDIParent, ByVal f As mConcorrente) As mConcorrente
            ' The order matters: the window closes before its files are closed, then a new store
            ' object reopens the files from udtCon.path; without closeCon the old file numbers
            ' would stay open.
            f.Close()
            closeCon()
            doCon = New GreatMark.cbCon
            Global.DalvoVex.My.MyProject.Forms.cxLogin.load_Con()
            Return abrir(mdi)
        End Function

        ''' <summary>
        ''' Every field except Subsidia and notes is built from nome (for "Alfa": "lucro Alfa",
        ''' "campo1 Alfa", "finais Alfa"), so verRegisto can tell whether one record's text leaked
        ''' into another.
        ''' </summary>
        Private Shared Sub escrever(ByVal f As mConcorrente, ByVal nome As String, ByVal subsidia As String,
                                    ByVal notas As String, ByVal fim As Date)
            f.TextTit.Text = nome
            f.t0Subsidia.Text = subsidia
            f.t2LucroAno.Text = "lucro " & nome
            f.Rtf6.Text = notas
            f.Rtf1.Text = "campo1 " & nome
            f.Rtf20.Text = "campo20 " & nome
            f.Rtf47.Text = "campo47 " & nome
            f.rtfDoc.Text = "finais " & nome
            f.t2DataFimAnoFiscal.Value = fim
            ' Saves the record; the fields typed above are not stored until this click.
            f.bAtualizarRec.PerformClick()
        End Sub

        ' Tip "Bancos" (Tip 2, after the blank Tip of a new store) with Alfa and Beta.
        Private Shared Function doisConcorrentes(ByVal mdi As mMDIParent) As mConcorrente
            ' A new store holds one blank record in Tip 1, so Alfa becomes record 2 and Beta
            ' record 3.
            Dim f As mConcorrente = abrir(mdi)
            f.newTip.PerformClick()
            f.TextTip.Text = "Bancos"
            escrever(f, "Alfa", "Sim", "notas de alfa", #3/31/2025#)
            ' Beta is a second Tit in the same Tip 2, written after newTit.
            f.newTit.PerformClick()
            escrever(f, "Beta", "Não", "notas de beta, procura-me", #12/31/2024#)
            Return f
        End Function

        Private Shared Sub verRegisto(ByVal f As mConcorrente, ByVal nome As String, ByVal subsidia As String,
                                      ByVal notas As String, ByVal fim As Date)
            ' Each assertion mirrors one line of escrever, so a record written with escrever and
            ' read back must match field by field.
            Assert.Equal(nome, f.TextTit.Text)
            Assert.Equal(subsidia, f.t0Subsidia.Text)
            Assert.Equal("lucro " & nome, f.t2LucroAno.Text)
            Assert.Equal(notas, f.Rtf6.Text)
            Assert.Equal("campo1 " & nome, f.Rtf1.Text)
            Assert.Equal("campo20 " & nome, f.Rtf20.Text)
            Assert.Equal("campo47 " & nome, f.Rtf47.Text)
            Assert.Equal("finais " & nome, f.rtfDoc.Text)
            ' Only the date part is compared, because the picker's Value can carry a time of day.
            Assert.Equal(fim, f.t2DataFimAnoFiscal.Value.Date)
        End Sub

        <Fact>
        Public Sub DoisConcorrentesGuardados_ReiniciarMostraCadaUmComOsSeusValores()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                ' Two Tips (blank and "Bancos") and three Tits, the blank first record included.
                Assert.Equal(2, udtCon.totTips)
                Assert.Equal(3, udtCon.totTits)

                ' After a full close and reload the counts and each record's fields must come from
                ' the files, not from the screen.
                f = reiniciar(mdi, f)
                Assert.Equal(3, udtCon.totTits)
                ' lastTip shows "Bancos" at its first Tit, Alfa; nextTit then reaches Beta as
                ' record 3.
                clicar(f, f.lastTip)
                Assert.Equal("Bancos", f.TextTip.Text)
                verRegisto(f, "Alfa", "Sim", "notas de alfa", #3/31/2025#)
                clicar(f, f.nextTit)
                verRegisto(f, "Beta", "Não", "notas de beta, procura-me", #12/31/2024#)
                Assert.Equal("3", f.recNumber.Text)
                clicar(f, f.previousTit)
                Assert.Equal("Alfa", f.TextTit.Text)
                ' Tip 1 holds only the blank first record, so the name is empty.
                clicar(f, f.firstTip)
                Assert.Equal("", f.TextTit.Text)
            End Sub)
        End Sub

        <Fact>
        Public Sub PrimeiroRegistoDeUmaLojaNova_TemDataAntesEDepoisDeGuardarEReabrir()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = abrir(mdi)
                ' The record date shown on the MDI parent must be a date even for the blank first
                ' record of a new store.
                Dim data As String = mdi.dataRec.Text
                Assert.True(IsDate(data))
                escrever(f, "Alfa", "Sim", "notas de alfa", #3/31/2025#)
                ' Saving and reopening must keep the same date text, not replace it.
                Assert.Equal(data, mdi.dataRec.Text)
                f = reiniciar(mdi, f)
                Assert.Equal("Alfa", f.TextTit.Text)
                Assert.Equal(data, mdi.dataRec.Text)
            End Sub)
        End Sub

        <Fact>
        Public Sub CampoEditadoMaiorEDepoisMenor_NaoEstragaOOutroRegisto()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                clicar(f, f.previousTit)
                ' The longer text is not saved with bAtualizarRec; the test expects moving to Beta
                ' and back to keep it.
                f.Rtf20.Text = "campo20 Alfa, agora bastante mais comprido do que era"
                clicar(f, f.nextTit)
                clicar(f, f.previousTit)
                Assert.Equal("campo20 Alfa, agora bastante mais comprido do que era", f.Rtf20.Text)
                ' The field is then made shorter, with another field changed, and saved.
                f.Rtf20.Text = "curto"
                f.t0Subsidia.Text = "Talvez"
                f.bAtualizarRec.PerformClick()

                f = reiniciar(mdi, f)
                clicar(f, f.lastTip)
                Assert.Equal("curto", f.Rtf20.Text)
                Assert.Equal("Talvez", f.t0Subsidia.Text)
                ' Beta, stored after Alfa, must still read back whole after Alfa's field grew and
                ' shrank.
                clicar(f, f.nextTit)
                verRegisto(f, "Beta", "Não", "notas de beta, procura-me", #12/31/2024#)
            End Sub)
        End Sub

        <Fact>
        Public Sub PesquisaNumCampoRico_EncontraOSegundoEParaTrasOPrimeiro()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                ' The search starts at Tip 1's blank record, so a forward search has to cross into
                ' Tip 2 to reach Beta.
                clicar(f, f.firstTip)
                f.cboSch.SelectedIndex = 15 ' Subsid. Notas/Observações = Rtf6
                ' Upper case against the stored lower-case "procura-me": the test expects a
                ' case-insensitive match.
                f.txProcurar.Text = "PROCURA-ME"
                clicar(f, f.frenteSch)
                Assert.Equal("Beta", f.TextTit.Text)
                Assert.Equal("Bancos", f.TextTip.Text)
                Assert.Equal("campo47 Beta", f.Rtf47.Text)
                Assert.Equal("3", f.recNumber.Text)

                ' Nothing else matches: the record stays.
                f.txProcurar.Text = "não existe"
                ' With no match in either direction the window keeps showing Beta.
                clicar(f, f.atrasSch)
                Assert.Equal("Beta", f.TextTit.Text)

                ' A text field, backwards from Beta: Alfa.
                f.cboSch.SelectedIndex = 4 ' Subsidiária/Independente
                f.txProcurar.Text = "sim"
                clicar(f, f.atrasSch)
                Assert.Equal("Alfa", f.TextTit.Text)
                Assert.Equal("campo1 Alfa", f.Rtf1.Text)
                ' Three is the length of "Sim": the matched text in t0Subsidia is left selected.
                Assert.Equal(3, f.t0Subsidia.SelectionLength)
            End Sub)
        End Sub

        <Fact>
        Public Sub RelatorioEmPrevios_LevaOsCamposDoRegisto()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                ' The report is built from the record on screen, Beta, the last one written.
                f.bEditarDocs.PerformClick()
                Dim previo As mPrevio = mdi.MdiChildren.OfType(Of mPrevio).Last()
                Dim texto As String = previo.rtfDoc.Text
                Assert.Contains("Beta", texto)
                Assert.Contains("Não", texto)
                Assert.Contains("notas de beta, procura-me", texto)
                Assert.Contains("campo47 Beta", texto)
                Assert.Contains("finais Beta", texto)
                previo.Close()
            End Sub)
        End Sub

        <Fact>
        Public Sub OrdenarTits_CadaNomeLevaOsSeusCampos_OrdenarTipsPorNome()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                ' Aaa is added as a third Tit of "Bancos", after Beta.
                f.newTit.PerformClick()
                escrever(f, "Aaa", "A", "notas de aaa", #1/1/2020#)
                ' After sorting by name the order is Aaa, Alfa, Beta, and each name must still
                ' carry its own fields.
                f.sortTits.PerformClick()
                esperarLogo(f)
                clicar(f, f.firstTit)
                verRegisto(f, "Aaa", "A", "notas de aaa", #1/1/2020#)
                clicar(f, f.nextTit)
                verRegisto(f, "Alfa", "Sim", "notas de alfa", #3/31/2025#)
                clicar(f, f.lastTit)
                verRegisto(f, "Beta", "Não", "notas de beta, procura-me", #12/31/2024#)

                ' The blank Tip 1 sorts before "Bancos"; a Tip "Aves" goes before both named ones.
                f.newTip.PerformClick()
                f.TextTip.Text = "Aves"
                ' Pardal is the only Tit of the new Tip 3, "Aves".
                escrever(f, "Pardal", "", "", #1/1/2021#)
                f.sortTips.PerformClick()
                esperarLogo(f)
                ' List items read "number:: name"; after the sort "Bancos" moves from Tip 2 to Tip
                ' 3.
                Assert.Equal(New String() {"1:: ", "2:: Aves", "3:: Bancos"}, f.cboTips.Items.Cast(Of String).ToArray())
                clicar(f, f.lastTip)
                Assert.Equal("Bancos", f.TextTip.Text)
                ' "Bancos" keeps its sorted Tits, so its first Tit is Aaa.
                Assert.Equal("Aaa", f.TextTit.Text)
            End Sub)
        End Sub

        <Fact>
        Public Sub SemLicenca_NovoRegistoParaAosDez()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = abrir(mdi)
                f.TextTip.Text = "Tipo"
                ' Nine new Tits after the blank first record give ten, the limit without a
                ' licence.
                For i As Integer = 2 To 10
                    f.newTit.PerformClick()
                    f.TextTit.Text = "N" & i
                    f.bAtualizarRec.PerformClick()
                Next
                Assert.Equal(10, udtCon.totTits)
                ' The eleventh newTit must show exactly one message, mentioning "dez registros",
                ' and add no record.
                Dim msgs As List(Of String) = responder(Sub() f.newTit.PerformClick())
                Assert.Single(msgs)
                Assert.Contains("dez registros", msgs(0))
                f.TextTit.Text = "N11"
                ' Saving after the refusal must not raise the count above ten.
                f.bAtualizarRec.PerformClick()
                Assert.Equal(10, udtCon.totTits)
                Assert.Equal("10", f.numTitInTits.Text)
            End Sub)
        End Sub

        <Fact>
        Public Sub LogoInserido_FicaComOSeuConcorrenteDepoisDeReiniciar()
            comPrograma(Sub(mdi)
                ' A 30 x 20 JPEG is written so its size can be checked after it is inserted and
                ' reloaded.
                Dim logo As String = arquivoNovo("logo.jpg")
                Using bmp As New Bitmap(30, 20)
                    bmp.Save(logo, Imaging.ImageFormat.Jpeg)
                End Using
                ' GDI+ saves and loads pictures without MONO_IOMAP, so this store's folder is written with "/".
                closeCon()
                ' The store is reopened on a fresh folder before the two records are written, so
                ' the picture goes there.
                udtCon.path = novaPasta().Replace("\", "/")
                Global.DalvoVex.My.MyProject.Forms.cxLogin.load_Con()
                Dim f As mConcorrente = doisConcorrentes(mdi)
                clicar(f, f.previousTit)
                abrirArquivo(Sub() f.contxInsertPic.PerformClick(), logo)
                ' The inserted picture is stored under the store's folder as numPic plus ".jpg";
                ' this relies on the folder ending in a separator.
                Dim alfa As String = udtCon.path & udtCon.numPic & ".jpg"
                Assert.True(File.Exists(alfa))

                f = reiniciar(mdi, f)
                clicar(f, f.lastTip)
                ' After the restart Alfa must show the same file at its original 30 x 20 size.
                Assert.Equal(alfa, f.picCon.ImageLocation)
                Assert.Equal(New Size(30, 20), f.picCon.Image.Size)
                clicar(f, f.nextTit)
                ' Beta has its own picture number, and no file was ever written for it.
                Assert.NotEqual(alfa, f.picCon.ImageLocation)
                Assert.False(File.Exists(f.picCon.ImageLocation))
            End Sub)
        End Sub

        <Fact>
        Public Sub AbrirOutraPasta_MostraALojaDessaPastaEVoltarMostraADeAntes()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                ' The original folder is kept so the test can switch back to it.
                Dim antes As String = udtCon.path
                Dim outra As String = novaPasta()
                Try
                    abrirPasta(f, outra)
                    ' A new folder opens as a new store: one blank record, with its bdConRtf0 file
                    ' created.
                    Assert.Equal(outra, udtCon.path)
                    Assert.Equal(1, udtCon.totTits)
                    Assert.True(File.Exists(outra & "bdConRtf0"))
                    Assert.Equal("", f.TextTit.Text)

                    ' Switching back must reload the original store's three records.
                    abrirPasta(f, antes)
                    Assert.Equal(3, udtCon.totTits)
                    clicar(f, f.lastTip)
                    Assert.Equal("Alfa", f.TextTit.Text)
                Finally
                    ' The stored choice of another folder is reset even when an assertion fails,
                    ' so it does not carry into later tests.
                    My.Settings.locOutraPastaCon = """"""
                End Try
            End Sub)
        End Sub

        <Fact>
        Public Sub ApagarConcorrente_DeixaORegistoEmBrancoEOOutroIntacto()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = doisConcorrentes(mdi)
                clicar(f, f.previousTit)
                ' responder answers the delete's dialog; the blanked record is then saved.
                responder(Sub() f.delTit.PerformClick())
                f.bAtualizarRec.PerformClick()

                f = reiniciar(mdi, f)
                clicar(f, f.lastTip)
                Assert.Equal("", f.TextTit.Text)
                Assert.Equal("", f.Rtf20.Text)
                Assert.Equal("", f.t0Subsidia.Text)
                ' The deleted Tit stays counted as a blank record rather than being removed, and
                ' Beta after it is untouched.
                Assert.Equal(3, udtCon.totTits)
                clicar(f, f.nextTit)
                verRegisto(f, "Beta", "Não", "notas de beta, procura-me", #12/31/2024#)
            End Sub)
        End Sub

        ' A control the designer declares Private (btnNew).
        Private Shared Function privado(Of T)(ByVal f As mConcorrente, ByVal nome As String) As T
            ' Reads the private field whose name is nome with a leading underscore; if there is
            ' none, GetField returns Nothing and GetValue throws.
            Return CType(GetType(mConcorrente).GetField("_" & nome, Reflection.BindingFlags.NonPublic Or
                                                        Reflection.BindingFlags.Instance).GetValue(f), T)
        End Function

        <Fact>
        Public Sub NotasFinais_QuebraDeLinhaSubstituirEContar()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = abrir(mdi)
                f.tabConc.SelectedIndex = 12 ' Notas Finais
                ' Each button sets rtfDoc.WordWrap directly, checked after each click.
                f.WordWrapFalse.PerformClick()
                Assert.False(f.rtfDoc.WordWrap)
                f.WordWrapTrue.PerformClick()
                Assert.True(f.rtfDoc.WordWrap)

                f.rtfDoc.Text = "alfa beta alfa"

                f.bSchSubstituir.PerformClick()
                f.cboTxtEncontrar.Text = "alfa"
                f.cboTxtSubstitui.Text = "gama"
                ' "alfa" occurs twice in "alfa beta alfa", so replacing all must report 2 in a
                ' single message.
                Assert.Contains("2 substituições", responder(Sub() f.substituirTudo.PerformClick()).Single())
                ' StartsWith allows for text the RichTextBox may hold after the replaced words.
                Assert.StartsWith("gama beta gama", f.rtfDoc.Text)
                f.cboTxtEncontrar.Text = "gama"
                f.rtfDoc.Select(f.rtfDoc.TextLength, 0) ' the count covers the whole text wherever the caret is
                Assert.Contains("Ocorrência(s): 2", responder(Sub() f.contarMatch.PerformClick()).Single())
            End Sub)
        End Sub

        <Fact>
        Public Sub Previos_NovoEAbrirArquivoDeTexto()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = abrir(mdi)
                ' btnNew must open an empty mPrevio.
                privado(Of ToolStripButton)(f, "btnNew").PerformClick()
                Dim novo As mPrevio = mdi.MdiChildren.OfType(Of mPrevio).Last()
                Assert.Equal("", novo.rtfDoc.Text)

                Dim txt As String = arquivoNovo("previo.txt")
                File.WriteAllText(txt, "texto do arquivo")
                ' The new mPrevio opened after f, so f is brought back to the front before its
                ' open button is used.
                f.Activate()
                abrirArquivo(Sub() f.OpenToolStripButton.PerformClick(), txt)
                ' Any open mPrevio holding the file's text passes, since two are open by now.
                Assert.Contains(mdi.MdiChildren.OfType(Of mPrevio), Function(p) p.rtfDoc.Text = "texto do arquivo")
            End Sub)
        End Sub

        <Fact>
        Public Sub EscolherNomeNaListaDeOutroTipo_MostraEGuardaComOTipoCerto()
            comPrograma(Sub(mdi)
                Dim f As mConcorrente = abrir(mdi)
                ' Tip 1 is named "Aves" and Pardal becomes its record 2; Alfa is then the first
                ' Tit of Tip 2, "Bancos".
                f.TextTip.Text = "Aves"
                f.newTit.PerformClick()
                escrever(f, "Pardal", "", "", #1/1/2021#)
                f.newTip.PerformClick()
                f.TextTip.Text = "Bancos"
                escrever(f, "Alfa", "Sim", "notas de alfa", #3/31/2025#)
                ' The name list still holds Tip 1's names (it is filled from the Tip list's row).
                Assert.Equal("2:: Pardal", f.cboTits.Items(1))
                ' Choosing Pardal while Tip 2 is on screen must switch the display to Tip 1.
                f.cboTits.SelectedIndex = 1
                esperarLogo(f)
                Assert.Equal("Aves", f.TextTip.Text)
                Assert.Equal("Pardal", f.TextTit.Text)
                f.t0Subsidia.Text = "Não"
                f.bAtualizarRec.PerformClick()
                ' Saving Pardal must write it under "Aves" and leave Tip 2's name as "Bancos".
                Assert.Equal("Aves", doCon.displayTip(1, udtCon.hdlTip))
                Assert.Equal("Bancos", doCon.displayTip(2, udtCon.hdlTip))
            End Sub)
        End Sub

        <Fact>
        Public Sub ListaDeTitsEmJanelasDe50_SobeDaPrimeiraParaAUltimaEEscolheORegisto()
            comPrograma(Sub(mdi)
                ' 120 Tits in Tip 1, written as the window's addTit writes them.
                For i As Integer = 2 To 120
                    ' atualTip is set before each call because the store call takes the current
                    ' Tip from it; 119 calls plus the blank first record give 120 Tits.
                    udtCon.atualTip = 1
                    doCon.addNewTitLenDoc("", "T" & i, udtCon.LastTit, udtCon.NextTit, udtCon.BackTit, udtCon.totTits, 1,
                                          udtCon.atualTit, udtCon.numTitInTits, "", "", "", udtCon.lenRtf6, "", udtCon.lenRtf48,
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", Date.Today, udtCon.numPic,
                                          udtCon.totalTitsInTip, udtCon.hdlTip, udtCon.hdlTit, udtCon.hdlRtf0, udtCon.hdlRtf6,
                                          udtCon.hdlRtf48)
                Next
                ' The licence flag lifts the ten-record limit; comPrograma clears it again at the
                ' end.
                udtLic.ylicenca_FromLogin = True
                Dim f As mConcorrente = abrir(mdi)
                ' The list holds windows of 50 names: 1–50, 51–100 and 101–120.
                Assert.Equal(50, f.cboTits.Items.Count)
                ' Going up from the first window wraps to the last, which has 120 − 100 = 20
                ' names.
                f.UpTits.PerformClick()
                Assert.Equal(20, f.cboTits.Items.Count)
                Assert.Equal("101:: T101", f.cboTits.Items(0))
                Assert.Equal("120:: T120", f.cboTits.Items(19))
                f.UpTits.PerformClick()
                Assert.Equal("51:: T51", f.cboTits.Items(0))
                ' Index 3 in the 51–100 window is 51 + 3 = 54, so record 54 is shown.
                f.cboTits.SelectedIndex = 3
                Assert.Equal("T54", f.TextTit.Text)
                Assert.Equal("54", f.recNumber.Text)
                ' downTits from the 51–100 window moves on to 101–120.
                f.downTits.PerformClick()
                Assert.Equal("101:: T101", f.cboTits.Items(0))
            End Sub)
        End Sub

    End Class

End Namespace
