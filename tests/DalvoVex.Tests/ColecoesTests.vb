Namespace DalvoVex.Tests

    ''' <summary>
    ''' xUnit makes a new instance for each test and calls Dispose after it, so each test ends with
    ''' its windows and store closed.
    ''' </summary>
    Public Class ColecoesTests
        Implements IDisposable

        ''' <summary>
        ''' Every mColecoes opened through abrirJanela, kept so Dispose can free their txtCustom. It
        ''' is shared across tests and cleared in Dispose.
        ''' </summary>
        Private Shared ReadOnly janelas As New List(Of mColecoes)

        ''' <summary>
        ''' Reaches private instance handlers, fields and properties by reflection, as well as
        ''' public ones.
        ''' </summary>
        Private Const privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

        ''' <summary>
        ''' After each test its windows are closed (saving what they hold), then its store, and the closed
        ''' forms are finalized while the display is still there.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Closing each child saves what it holds, so this must come before the store is
            ' closed.
            For Each janela As Form In mdi().MdiChildren
                janela.Close()
            Next
            ' Mono leaves the text boxes of menus (the date/time one here, the main window's) to the
            ' finalizer, which fails once the display is gone.
            For Each janela As mColecoes In janelas
                ' txtCustom is a non-public property, read by reflection and disposed here while
                ' the display still exists.
                CType(GetType(mColecoes).GetProperty("txtCustom", privado).GetValue(janela), IDisposable).Dispose()
            Next
            janelas.Clear()
            ' The main window's dataRec and txtModulo are kept from finalizing for the same
            ' reason.
            GC.SuppressFinalize(mdi().dataRec) : GC.SuppressFinalize(mdi().txtModulo)
            ' closeAce runs only when a store was opened (hdlLiv > 0). udtAce is reset so the next
            ' test starts from an empty state.
            If doAce IsNot Nothing AndAlso udtAce.hdlLiv > 0 Then closeAce()
            udtAce = New typAce
            ' Forces the closed forms to be collected and their finalizers run now, while the
            ' display is still there.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Sub

        ''' <summary>A new collections store in a fresh folder, opened as the login does.</summary>
        Private Shared Sub abrirLoja()
            ' A GUID without dashes makes the folder unique per test. The trailing "\" matters
            ' because store paths are joined to file names by plain concatenation.
            Dim pasta As String = Path.Combine(Path.GetTempPath(), "dvxAce" & Guid.NewGuid().ToString("N")) & "\"
            doAce = New GreatMark.cbAce
            udtAce = New typAce
            udtAce.path = pasta
            ' load_Ace reads doAce and udtAce.path, so both must be set just before it.
            Global.DalvoVex.My.MyProject.Forms.cxLogin.load_Ace()
        End Sub

        ''' <summary>Closes and reopens the store, as a restart (or "open another folder") does.</summary>
        Private Shared Sub reabrirLoja()
            ' The store is closed first. Only the path is kept; fresh doAce and udtAce objects
            ' drop all state held in memory.
            closeAce()
            Dim pasta As String = udtAce.path
            doAce = New GreatMark.cbAce
            udtAce = New typAce
            udtAce.path = pasta
            Global.DalvoVex.My.MyProject.Forms.cxLogin.load_Ace()
        End Sub

        Private Shared Function mdi() As mMDIParent
            Return Global.DalvoVex.My.MyProject.Forms.mMDIParent
        End Function

        ''' <summary>Opens the Coleções window from the main window's module list.</summary>
        Private Shared Function abrirJanela() As mColecoes
            mdi().Show()
            ' Module 10 opens Coleções. Single fails the test unless exactly one such window is
            ' open.
            mdi().moduloSelect(10)
            janelas.Add(mdi().MdiChildren.OfType(Of mColecoes)().Single())
            Return janelas.Last()
        End Function

        Private Shared Sub chamar(ByVal alvo As Object, ByVal nome As String)
            Dim m As Reflection.MethodInfo = alvo.GetType().GetMethod(nome, privado)
            ' Two-parameter handlers get the target itself as sender and EventArgs.Empty. Methods
            ' without parameters, such as clearDocs, get no arguments.
            m.Invoke(alvo, If(m.GetParameters().Length = 2, New Object() {alvo, EventArgs.Empty}, Nothing))
        End Sub

        Private Shared Function campo(ByVal alvo As Object, ByVal nome As String) As Object
            ' Value of a private field, used to check the window's position and byte count.
            Return alvo.GetType().GetField(nome, privado).GetValue(alvo)
        End Function

        ''' <summary>New item with title, author, units, price and tax typed in.</summary>
        Private Shared Sub novoItem(ByVal f As mColecoes, ByVal tit As String, ByVal autor As String, ByVal uni As Integer,
                                    ByVal preco As Double, ByVal taxa As Single)
            ' The new item is made before typing, so the values belong to it. The item left behind
            ' is stored by that step.
            chamar(f, "newTit_Click")
            f.txTitulo.Text = tit : f.txtAutor.Text = autor
            f.txtNumUni.Text = CStr(uni) : f.txtPrecoUni.Text = CStr(preco) : f.txTaxa.Text = CStr(taxa)
        End Sub

        <Fact>
        Public Sub NovosItensGuardadosAoFecharFicamNaSuaColecaoAposReiniciar()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' A new store starts with one blank item.
            Assert.Equal("de 1", f.totTits.Text)
            novoItem(f, "Memorial", "Saramago", 2, 10, 6)
            chamar(f, "bAtualizarRec_Click")
            ' 2 units × 10 = 20, plus 6% tax = 21.20. Format keeps the expected decimal separator
            ' in the current culture.
            Assert.Equal(Format(21.2, "#0.00"), f.txtTotalCustoUnidades.Text)
            novoItem(f, "Levantado", "Saramago", 1, 5, 0)
            ' Closing stores Levantado, which was typed but not yet saved.
            f.Close()

            ' Reopened in the same session: the item saved while closing is counted.
            f = abrirJanela()
            ' Three items: the blank first one, Memorial and Levantado.
            Assert.Equal("de 3", f.totTits.Text)
            ' Index 5 switches to the collection counted by totalMoe. Escudo goes there, making
            ' two items with its blank first one. The two collections use different folders.
            f.showOneAcervo.SelectedIndex = 5
            novoItem(f, "Escudo", "Portugal", 1, 3, 0)
            f.Close()
            Assert.Equal(2, udtAce.totalMoe)
            Assert.NotEqual(udtAce.pathLiv, udtAce.pathMoe)

            reabrirLoja()
            Assert.Equal(3, udtAce.totalLiv)
            Assert.Equal(2, udtAce.totalMoe)
            f = abrirJanela()
            chamar(f, "nextTit_Click")
            Assert.Equal("Memorial", f.txTitulo.Text)
            Assert.Equal("Saramago", f.txtAutor.Text)
            ' Collection totals: 2 + 1 = 3 units and 21.20 + 5 = 26.20.
            Assert.Equal(Format(21.2, "#0.00"), f.txtTotalCustoUnidades.Text)
            Assert.Equal(Format(3, "##,##0"), f.txtQtdTotalAqui.Text)
            Assert.Equal(Format(26.2D, "##,##0.00"), f.txtCustosTotaisColecao.Text)
            f.showOneAcervo.SelectedIndex = 5
            chamar(f, "lastTit_Click")
            Assert.Equal("Escudo", f.txTitulo.Text)
            ' Only Escudo's price counts in this collection, so totals are kept per collection.
            Assert.Equal(Format(3D, "##,##0.00"), f.txtCustosTotaisColecao.Text)
            f.Close()
        End Sub

        <Fact>
        Public Sub TotaisSeguemAlteracaoEApagarDoItem()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' Typed into the blank first item and stored by firstTit: 3 × 5 = 15 at no tax.
            f.txTitulo.Text = "Vinho" : f.txtNumUni.Text = "3" : f.txtPrecoUni.Text = "5" : f.txTaxa.Text = "0"
            chamar(f, "firstTit_Click")
            Assert.Equal(Format(3, "##,##0"), f.txtQtdTotalAqui.Text)
            Assert.Equal(Format(15D, "##,##0.00"), f.txtCustosTotaisColecao.Text)
            f.txtNumUni.Text = "4"
            chamar(f, "firstTit_Click")
            ' Changing units to 4 and stepping again gives 4 × 5 = 20.
            Assert.Equal(Format(20D, "##,##0.00"), f.txtCustosTotaisColecao.Text)

            ' Deleting blanks the item (one unit, no price), saved on the next step.
            chamar(f, "clearDocs")
            chamar(f, "firstTit_Click")
            ' The title read back from the store for item 1 is empty. Totals drop to the blank
            ' item's single unit and no cost.
            Assert.Equal("", doAce.displayTip(udtAce.hdlLiv, 1, 1))
            Assert.Equal(Format(1, "##,##0"), f.txtQtdTotalAqui.Text)
            Assert.Equal(Format(0D, "##,##0.00"), f.txtCustosTotaisColecao.Text)
            f.Close()
        End Sub

        <Fact>
        Public Sub CarimboMarcadoSozinhoFicaGuardado()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' Collection 1 shows the stamp box. Ticking it alone, with nothing else typed, is
            ' enough for it to be stored on close.
            f.showOneAcervo.SelectedIndex = 1
            Assert.True(f.chkCarimbo.Visible)
            f.chkCarimbo.Checked = True
            f.Close()
            f = abrirJanela()
            f.showOneAcervo.SelectedIndex = 1
            Assert.True(f.chkCarimbo.Checked)
            f.Close()
        End Sub

        <Fact>
        Public Sub TemaAdicionadoNoDialogoApareceNaListaDoItem()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' "Adições" is the item already shown: picking it opens the dialog.
            f.AddItensCbos.SelectedIndex = 0
            ' Picking the index already selected raises no change event, so
            ' SelectionChangeCommitted is raised directly, as a user's pick would.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", privado).Invoke(f.AddItensCbos, {EventArgs.Empty})
            Dim d As dlgAdItensAcervo = mdi().MdiChildren.OfType(Of dlgAdItensAcervo)().Single()
            chamar(d, "newTit_Click")
            d.txtDescricao.Text = "Romance"
            chamar(d, "bSaveDescricao_Click")
            ' The first entry plus Romance.
            Assert.Equal(2, udtAce.totalTemasLiv)

            ' Refreshing makes the window's theme list pick up the dialog's new entry.
            chamar(f, "bAtualizarRec_Click")
            Assert.Equal("Romance", f.cboTemaColecao.Items(1))
            f.txTitulo.Text = "Os Maias" : f.cboTemaColecao.SelectedIndex = 1
            ' Stores Os Maias with theme 1, which must survive the restart below.
            chamar(f, "firstTit_Click")
            d.Close()
            f.Close()
            reabrirLoja()
            f = abrirJanela()
            Assert.Equal("Romance", f.cboTemaColecao.Text)
            f.Close()
        End Sub

        <Fact>
        Public Sub DialogoGuardaNaListaEscolhidaENaoMexeNasOutrasColecoes()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' The dialog is opened straight from the main window, not through the item list.
            mdi().myDlgAdItensAcervo()
            Dim d As dlgAdItensAcervo = mdi().MdiChildren.OfType(Of dlgAdItensAcervo)().Single()
            ' The first list picked after opening is taken (1 = themes of DVD's Músicas).
            d.cboSelTemaCol.SelectedIndex = 1
            chamar(d, "newTit_Click")
            d.txtDescricao.Text = "Rock"
            ' Changing list saves the new entry in the list it was typed in.
            d.cboSelTemaCol.SelectedIndex = 7
            ' Rock lands as entry 2 of the Músicas themes. The Livros themes and totalEstaLiv stay
            ' at their single entry.
            Assert.Equal(2, udtAce.totalTemasMus)
            Assert.Equal(1, udtAce.totalEstaLiv)
            Assert.Equal("Rock", doAce.getTit_Colecoes(udtAce.hdlTemasMus, 2))
            Assert.Equal(1, udtAce.totalTemasLiv)

            ' The window (showing Livros) keeps its own themes.
            chamar(f, "bAtualizarRec_Click")
            ' The window's theme list still matches the Livros count, untouched by Rock.
            Assert.Equal(udtAce.totalTemasLiv, f.cboTemaColecao.Items.Count)
            d.Close()
            f.Close()
        End Sub

        <Fact>
        Public Sub NomeNovoDeDiversosApareceEFica()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            mdi().myDlgNewTitDiversos()
            Dim d As dlgNewTitDiversos = mdi().MdiChildren.OfType(Of dlgNewTitDiversos)().Single()
            ' The dialog starts from the current name.
            Assert.Equal("Diversos", d.txtAntigoNome.Text)
            d.txtNovoNome.Text = "Relógios"
            chamar(d, "bSalvar_Click")
            chamar(f, "bAtualizarRec_Click")
            ' Entry 6 of the collection list takes the new name, and it stays after the restart.
            Assert.Equal("Relógios", f.showOneAcervo.Items(6))
            d.Close()
            f.Close()
            reabrirLoja()
            Assert.Equal("Relógios", udtAce.divesosTit)
        End Sub

        <Fact>
        Public Sub ProcurarPorAutorEncontraOSegundoLivroComOsSeusValores()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' Mensagem is typed into the blank first item, so Memorial becomes item 2 and Ensaio
            ' item 3.
            f.txTitulo.Text = "Mensagem" : f.txtAutor.Text = "Pessoa" : f.txtNumUni.Text = "1"
            novoItem(f, "Memorial", "Saramago", 7, 2, 0)
            novoItem(f, "Ensaio", "Saramago", 1, 1, 0)
            chamar(f, "firstTit_Click")
            f.txProcurar.Text = "sara"
            ' Index 1 searches authors. Lowercase "sara" finds Saramago, so the match ignores case
            ' and may be partial.
            f.cboSch.SelectedIndex = 1
            chamar(f, "frenteSch_Click")
            Assert.Equal(2, CInt(campo(f, "clone_AtualTit")))
            Assert.Equal("Memorial", f.txTitulo.Text)
            Assert.Equal("2", f.txtId.Text)
            Assert.Equal("7", f.txtNumUni.Text)
            ' Backwards from the last item finds the one before it.
            chamar(f, "lastTit_Click")
            ' From item 3, which matches itself, searching back lands on 2. The backward search
            ' starts before the current item.
            chamar(f, "atrasSch_Click")
            Assert.Equal(2, CInt(campo(f, "clone_AtualTit")))
            f.Close()
        End Sub

        <Fact>
        Public Sub OrdenarLevaAsImagensComOsItens()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            ' Zeta fills item 1 and alfa becomes item 2.
            f.txTitulo.Text = "Zeta"
            novoItem(f, "alfa", "", 1, 0, 0)
            chamar(f, "firstTit_Click")
            File.WriteAllText(udtAce.pathLiv & "2f.jpg", "alfa")
            ' After sorting, lowercase alfa comes before Zeta, so the order ignores case. Item 2's
            ' image is renamed to 1f.jpg with its item, and no 2f.jpg remains.
            chamar(f, "sortTips_Click")
            Assert.Equal("alfa", f.txTitulo.Text)
            Assert.Equal("Zeta", doAce.displayTip(udtAce.hdlLiv, 2, 1))
            Assert.Equal("alfa", File.ReadAllText(udtAce.pathLiv & "1f.jpg"))
            Assert.False(File.Exists(udtAce.pathLiv & "2f.jpg"))
            f.Close()
        End Sub

        <Fact>
        Public Sub ImagensDaFrenteEDoVerso_FicamNaPastaDaColecao_EApagarRetiraOArquivo()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            Dim png As String = arquivoNovo("capa.png")
            Using bmp As New Bitmap(8, 6)
                bmp.Save(png, Imaging.ImageFormat.Png)
            End Using
            ' The open dialog starts in the folder of the test picture.
            dlgOpen.InitialDirectory = Path.GetDirectoryName(png)
            novoItem(f, "alfa", "", 1, 0, 0)
            ' The new item is saved before its pictures are inserted.
            chamar(f, "bAtualizarRec_Click")
            ' Both dialogs are answered with the same PNG. The files appear as numPic plus "f.jpg"
            ' and "v.jpg" in the collection's folder.
            responder(Sub() chamar(f, "contxInsertPicFrente_Click"), Sub(d) escolherArquivo(d, png))
            responder(Sub() chamar(f, "contxInsertPicVerso_Click"), Sub(d) escolherArquivo(d, png))
            ' Separators are trimmed and Path.Combine is used, so the check works with either
            ' slash.
            Dim pasta As String = udtAce.pathLiv.TrimEnd("\"c, "/"c)
            Dim frente As String = Path.Combine(pasta, campo(f, "numPic") & "f.jpg")
            Assert.True(File.Exists(frente))
            Assert.True(File.Exists(Path.Combine(pasta, campo(f, "numPic") & "v.jpg")))

            f.Close()
            f = abrirJanela()
            chamar(f, "lastTit_Click")
            ' The pictures load asynchronously. Messages are pumped for at most five seconds while
            ' either is missing.
            Dim fim As Date = Date.Now.AddSeconds(5)
            Do While (f.picFrente.Image Is Nothing Or f.picVerso.Image Is Nothing) And Date.Now < fim
                Application.DoEvents()
            Loop
            Assert.Equal(New Size(8, 6), f.picFrente.Image.Size)
            Assert.Equal(New Size(8, 6), f.picVerso.Image.Size)
            ' Deleting the front shows one message, then clears the picture box and removes its
            ' file.
            Assert.Single(responder(Sub() chamar(f, "contxDelPicFrente_Click")))
            Assert.Null(f.picFrente.Image)
            Assert.False(File.Exists(frente))
            f.Close()
        End Sub

        <Fact>
        Public Sub DesfragmentarCompactaAsNotasSemAsPerder()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            f.txTitulo.Text = "Notas"
            ' Three successive texts saved on the same item give a data file whose size is taken
            ' as the baseline.
            For Each texto As String In {"a", "bb bb", "ccc ccc ccc"}
                f.rtfDoc.Text = texto
                chamar(f, "firstTit_Click")
            Next
            Dim antes As Long = FileLen(udtAce.pathLiv & "bdLivRtf")
            chamar(f, "Desfragmentar_Click")
            Assert.True(FileLen(udtAce.pathLiv & "bdLivRtf") < antes)
            ' After compacting, the file is smaller, its length matches the window's
            ' clone_BytesRtf, and the last text is still shown.
            Assert.Equal(CInt(campo(f, "clone_BytesRtf")), FileLen(udtAce.pathLiv & "bdLivRtf"))
            Assert.Equal("ccc ccc ccc", f.rtfDoc.Text.TrimEnd())
            f.Close()
        End Sub

        <Fact>
        Public Sub AtalhoDeTecladoDoEditorDeNotasEstaLigado()
            abrirLoja()
            Dim f As mColecoes = abrirJanela()
            Dim tecla As New KeyEventArgs(Keys.Control Or Keys.I)
            GetType(Control).GetMethod("OnKeyDown", privado).Invoke(f.rtfDoc, {tecla})
            Assert.True(tecla.SuppressKeyPress)
            f.Close()
        End Sub

    End Class

End Namespace
