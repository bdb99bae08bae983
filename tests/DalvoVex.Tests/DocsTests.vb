Namespace DalvoVex.Tests

    ''' <summary>
    ''' The Documentos window (mDocs) on a fresh store, as cxLogin leaves it, and the Tip/Tit store rules.
    ''' </summary>
    Public Class DocsTests

        ''' <summary>
        ''' Runs a form's own (private) handler.
        ''' </summary>
        Friend Shared Sub clicar(ByVal f As Form, ByVal handler As String)
            ' Looks the handler up by name among public and non-public instance methods and calls
            ' it with the form as sender and an empty EventArgs, as a click would; a misspelt name
            ' leaves GetMethod with Nothing, so the Invoke call throws instead of silently doing
            ' nothing.
            f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or
                                  Reflection.BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
        End Sub

        Friend Shared Function privado(ByVal f As Form, ByVal nome As String) As Object
            ' Reads a non-public instance field of the form's own type, so tests can check state
            ' the window keeps private, such as stopCmd.
            Return f.GetType().GetField(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        End Function

        ''' <summary>
        ''' What cxLogin.load_Docs leaves (store in a new folder under a new pathApl, no licence), then the window.
        ''' </summary>
        Private Shared Function abrirDocs(Optional ByVal pasta As String = Nothing, Optional ByVal pai As Form = Nothing) As mDocs
            ' With no folder given, a new program folder becomes pathApl and the store goes in its
            ' "Documentos\" subfolder; when a folder is passed to reopen a store, pathApl keeps
            ' whatever the earlier call set.
            If pasta Is Nothing Then
                pathApl = novaPasta()
                pasta = pathApl & "Documentos\"
            End If
            ' New doBas and doDoc objects each time, so nothing held by the previous window's
            ' objects carries over.
            doBas = New caBasic.cBasic
            doDoc = New GreatMark.cDocs
            ' A fresh varDoc, so the counts and handles of the last store are not reused;
            ' openFiles fills them, which is why udtDoc.totTips can be checked right after
            ' reopening.
            udtDoc = New varDoc With {.path = pasta}
            Directory.CreateDirectory(pasta)
            doDoc.openFiles(udtDoc)
            ' No licence, which is what limits the store to ten titles in the licence test.
            udtLic.ylicenca_FromLogin = False
            ' With pai set the window is an MDI child, and the Prévios it opens then appear in
            ' that parent's MdiChildren; with Nothing it is a top-level window.
            Dim f As New mDocs With {.MdiParent = pai}
            ' Load runs on this first Show, so the Tipo and title lists are filled only from here
            ' on.
            f.Show()
            Return f
        End Function

        Private Shared Sub escrever(ByVal f As mDocs, ByVal tipo As String, ByVal titulo As String, ByVal texto As String)
            ' Fills the three fields of the record on screen without saving it; a later click on
            ' new, navigate, update or close saves it.
            f.TextTip.Text = tipo
            f.TextTit.Text = titulo
            f.rtfDoc.Text = texto
            ' The whole text is made bold so the stored RTF carries a \b control word, which the
            ' reopen test looks for.
            f.rtfDoc.SelectAll()
            f.rtfDoc.SelectionFont = New Font(f.rtfDoc.Font, FontStyle.Bold)
        End Sub

        ''' <summary>
        ''' Tipo A with Zeta and Alfa, Tipo B with Meio, typed as a user would (the blank first record, then new).
        ''' </summary>
        Private Shared Sub tresDocumentos(ByVal f As mDocs)
            ' The empty first record takes Zeta as record 1; newTit adds Alfa as record 2 under
            ' the same Tipo, and newTip starts Tipo B whose first title, Meio, is record 3.
            escrever(f, "Tipo A", "Zeta", "texto um")
            clicar(f, "newTit_Click")
            escrever(f, "Tipo A", "Alfa", "texto dois")
            clicar(f, "newTip_Click")
            escrever(f, "Tipo B", "Meio", "palavra xyzzy aqui")
            ' The last record is saved explicitly, since no further new click would save it.
            clicar(f, "bAtualizarRec_Click")
        End Sub

        Private Shared Sub fecharLoja()
            ' Closes the three store files so the next abrirDocs can open them again; udtDoc is
            ' kept, so udtDoc.path still names the folder.
            doDoc.closeFiles(udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf)
        End Sub

        Private Shared Function itens(ByVal cbo As ComboBox) As String()
            ' Each list item is shown as "number:: name", so the arrays compared against this keep
            ' that form.
            Return cbo.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray()
        End Function

        <Fact>
        Public Sub DoisTiposTresDocumentos_FicamAoReiniciar_ComListasETextoFormatado()
            Dim f As mDocs = abrirDocs()
            tresDocumentos(f)
            ' Changed after the explicit save, so only the save on closing can keep it.
            escrever(f, "Tipo B", "Meio", "palavra xyzzy editada")
            f.Close()                                   ' saved on closing
            fecharLoja()

            ' Same folder as before, so the two Tipos and three titles must have been written to
            ' disk.
            Dim g As mDocs = abrirDocs(udtDoc.path)
            Assert.Equal(2, udtDoc.totTips)
            Assert.Equal(3, udtDoc.totTits)
            Assert.Equal({"1:: Tipo A", "2:: Tipo B"}, itens(g.cboTips))
            Assert.Equal({"1:: Zeta", "2:: Alfa"}, itens(g.cboTits))
            ' From Zeta, the first title of Tipo A, the next title is Alfa.
            clicar(g, "nextTit_Click")
            Assert.Equal("Alfa", g.TextTit.Text)
            ' The last Tipo is Tipo B, and the window moves to its first title, Meio.
            clicar(g, "lastTip_Click")
            Assert.Equal("Tipo B", g.TextTip.Text)
            Assert.Equal("Meio", g.TextTit.Text)
            Assert.Equal("palavra xyzzy editada", g.rtfDoc.Text)
            Assert.Contains("\b", g.rtfDoc.Rtf)
            ' Meio is the first title within Tipo B, although it is record 3 overall.
            Assert.Equal("1", g.numTitInTits.Text)
            ' The numbered-list button puts a number on and, clicked again, takes it off.
            g.rtfDoc.Select(0, 0)
            clicar(g, "btnNumberedList_Click")
            ' The list marker is inserted as text, "(1)" followed by a tab, before the paragraph.
            Assert.Equal("(1)" & vbTab & "palavra xyzzy editada", g.rtfDoc.Text)
            clicar(g, "btnNumberedList_Click")
            Assert.Equal("palavra xyzzy editada", g.rtfDoc.Text)
            g.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub Procurar_PorTextoTituloERegisto_AvancaERecua()
            Dim f As mDocs = abrirDocs()
            tresDocumentos(f)
            clicar(f, "firstTip_Click")
            f.txProcurar.Text = "XYZZY"
            ' Index 2 searches the document text, and case is ignored: the upper-case XYZZY
            ' matches the lower-case word saved in record 3.
            f.cboSch.SelectedIndex = 2
            clicar(f, "frenteSch_Click")
            Assert.Equal("Tipo B", f.TextTip.Text)
            Assert.Equal("Meio", f.TextTit.Text)
            Assert.Equal("3", f.recNumber.Text)
            ' The match is left selected in the editor.
            Assert.Equal("XYZZY", f.rtfDoc.SelectedText.ToUpper())
            ' Forward from the last title comes round to the first match of "a" in a title; back goes the other way.
            f.txProcurar.Text = "a"
            f.cboSch.SelectedIndex = 1
            ' Index 1 searches titles; starting from Meio, which has no "a", the search wraps
            ' round to Zeta.
            clicar(f, "frenteSch_Click")
            Assert.Equal("Zeta", f.TextTit.Text)
            clicar(f, "frenteSch_Click")
            Assert.Equal("Alfa", f.TextTit.Text)
            ' Backward from Alfa returns to Zeta.
            clicar(f, "atrasSch_Click")
            Assert.Equal("Zeta", f.TextTit.Text)
            f.txProcurar.Text = "2"
            ' Index 4 searches by record number: record 2 is Alfa.
            f.cboSch.SelectedIndex = 4
            clicar(f, "frenteSch_Click")
            Assert.Equal("Alfa", f.TextTit.Text)
            ' Nothing found: the message, and the record on screen stays.
            f.txProcurar.Text = "inexistente"
            f.cboSch.SelectedIndex = 2
            ' The "not found" message box would block the test, so responder closes it and returns
            ' its text.
            Dim msgs As List(Of String) = responder(Sub() clicar(f, "frenteSch_Click"))
            Assert.Contains("Nenhum tópico encontrado.", msgs)
            Assert.Equal("Alfa", f.TextTit.Text)
            ' A search that finds nothing must clear stopCmd again, or later commands would stay
            ' stopped.
            Assert.False(CBool(privado(f, "stopCmd")))
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub Ordenar_TitulosETipos_AZ()
            Dim f As mDocs = abrirDocs()
            ' Three titles under Tipo Z typed out of order, then Tipo A added after it, so both
            ' sorts have something to reorder.
            escrever(f, "Tipo Z", "Zeta", "z")
            clicar(f, "newTit_Click")
            escrever(f, "Tipo Z", "Alfa", "a")
            clicar(f, "newTit_Click")
            escrever(f, "Tipo Z", "Meio", "m")
            clicar(f, "newTip_Click")
            escrever(f, "Tipo A", "Outro", "o")
            ' Back to Tipo Z, whose titles the next click sorts.
            clicar(f, "firstTip_Click")
            clicar(f, "sortTits_Click")
            Assert.Equal({"1:: Alfa", "2:: Meio", "3:: Zeta"}, itens(f.cboTits))
            Assert.Equal("Alfa", f.TextTit.Text)
            Assert.Equal("a", f.rtfDoc.Text)             ' the text moved with its title
            ' Sorting Tipos moves Tipo A first and shows its first title, Outro.
            clicar(f, "sortTips_Click")
            Assert.Equal({"1:: Tipo A", "2:: Tipo Z"}, itens(f.cboTips))
            Assert.Equal("Tipo A", f.TextTip.Text)
            Assert.Equal("Outro", f.TextTit.Text)
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub ExportarTipoEmZip_ImportarNoutraPasta()
            Dim f As mDocs = abrirDocs()
            tresDocumentos(f)
            ' Tipo A, the Tipo with two documents, is the one exported.
            clicar(f, "firstTip_Click")
            Dim saida As String = novaPasta()
            ' toExportar is called with the folder directly, so no folder dialog opens; responder
            ' only has the result message to close.
            Dim msgs As List(Of String) = responder(Sub() f.toExportar(saida))
            Assert.Contains("Exportação feita com sucesso!", msgs)
            ' The zip is named by the number of documents and the Tipo number: two documents from
            ' Tipo 1.
            Dim zip As String = saida & "2 Documento(s) - Tipo 1.zip"
            Assert.True(File.Exists(zip))
            ' The export works in a DataBase folder under pathApl, which must be gone afterwards.
            Assert.False(Directory.Exists(pathApl & "DataBase\"))
            ' A second export to the same folder fails on the zip there and leaves no scratch folder.
            msgs = responder(Sub() f.toExportar(saida))
            Assert.Contains(msgs, Function(m) m.StartsWith("Problemas na exportação"))
            Assert.False(Directory.Exists(pathApl & "DataBase\"))
            f.Close()
            fecharLoja()

            Dim g As mDocs = abrirDocs()                 ' another program folder, a new store
            ' The import of the zip is called directly with its path, so no file dialog opens.
            msgs = responder(Sub() g.toImportar(zip))
            Assert.Contains("Importação feita com sucesso: " & vbNewLine & "um Tipo foi adicionado!", msgs)
            ' The new store's blank record plus the two imported titles make three; the blank Tipo
            ' plus Tipo A make two.
            Assert.Equal(2, udtDoc.totTips)
            Assert.Equal(3, udtDoc.totTits)
            ' The imported Tipo is added after the new store's blank first Tipo, which shows an
            ' empty name.
            Assert.Equal({"1:: ", "2:: Tipo A"}, itens(g.cboTips))
            clicar(g, "lastTip_Click")
            Assert.Equal("Zeta", g.TextTit.Text)
            clicar(g, "nextTit_Click")
            Assert.Equal("Alfa", g.TextTit.Text)
            Assert.Equal("texto dois", g.rtfDoc.Text)
            g.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub Desfragmentar_RetirandoRegistosSemTitulo_TiraODocumentoApagado()
            Dim f As mDocs = abrirDocs()
            tresDocumentos(f)
            ' Tipo A on screen, with Zeta as its current title.
            clicar(f, "firstTip_Click")
            ' Deleting the title shows a single message box, closed by responder.
            Dim msgs As List(Of String) = responder(Sub() clicar(f, "delTit_Click"))
            Assert.Single(msgs)
            clicar(f, "nextTit_Click")                  ' saves the blanked record
            ' The blanked record still counts as a title until the store is compacted.
            Assert.Equal(3, udtDoc.totTits)
            ' The size of the document text file before compaction, for the shrink check below.
            Dim antes As Long = FileLen(udtDoc.path & "bdDocRtfs")
            msgs = responder(Sub() clicar(f, "yesRemoveRec_Click"))
            Assert.Single(msgs)                          ' the confirmation, answered Yes
            ' Only the untitled record goes; both Tipos stay.
            Assert.Equal(2, udtDoc.totTits)
            Assert.Equal(2, udtDoc.totTips)
            Assert.True(FileLen(udtDoc.path & "bdDocRtfs") < antes)
            ' Tipo A is left with Alfa alone.
            Assert.Equal({"1:: Alfa"}, itens(f.cboTits))
            Assert.Equal("Alfa", f.TextTit.Text)
            Assert.False(CBool(privado(f, "stopCmd")))
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub SemLicenca_DecimoPrimeiroDocumentoRecusadoComAMensagem()
            Dim f As mDocs = abrirDocs()
            escrever(f, "Tipo", "T1", "1")
            ' With T1 in the blank first record, this loop brings the store to ten titles, the
            ' most allowed without a licence.
            For i As Integer = 2 To 10
                clicar(f, "newTit_Click")
                escrever(f, "Tipo", "T" & i, CStr(i))
            Next
            ' The eleventh is refused with one message, and the count stays at ten.
            Dim msgs As List(Of String) = responder(Sub() clicar(f, "newTit_Click"))
            Assert.Equal(10, udtDoc.totTits)
            Assert.Single(msgs)
            Assert.StartsWith("Utilizador sem licença", msgs(0))
            ' The refused click leaves the tenth record on screen.
            Assert.Equal("T10", f.TextTit.Text)
            ' A new Tipo is refused the same way, since it would also add a title.
            msgs = responder(Sub() clicar(f, "newTip_Click"))
            Assert.Single(msgs)
            Assert.Equal(1, udtDoc.totTips)
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub ListaDeTitulos_PaginasDe50_RecuarParaAUltimaEEscolher()
            ' Fills a store straight through doDoc, without a window, so 120 titles need not be
            ' typed.
            pathApl = novaPasta()
            Dim pasta As String = pathApl & "Documentos\"
            Directory.CreateDirectory(pasta)
            doDoc = New GreatMark.cDocs
            udtDoc = New varDoc With {.path = pasta}
            doDoc.openFiles(udtDoc)
            Dim stopCmd As Boolean
            ' Together with the blank first record this makes 120 titles, T2 to T120, all under
            ' Tipo 1.
            For i As Integer = 2 To 120
                doDoc.addNewTitLenDoc("Muitos", "T" & i, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.lastTit, udtDoc.nextTit,
                                      udtDoc.backTit, udtDoc.totTits, 1, udtDoc.atualTit, "", "", udtDoc.numTitInTits,
                                      udtDoc.totalTitsInTip, stopCmd)
            Next
            ' The files are closed so abrirDocs can open the same folder.
            fecharLoja()
            Dim f As mDocs = abrirDocs(pasta)
            ' The title list is shown fifty at a time: the first page holds 1 to 50.
            Assert.Equal(50, f.cboTits.Items.Count)
            clicar(f, "UpTits_Click")                   ' from the first page back to the last: 101..120
            Assert.Equal(20, f.cboTits.Items.Count)
            Assert.Equal("101:: T101", CStr(f.cboTits.Items(0)))
            clicar(f, "UpTits_Click")                   ' 51..100
            Assert.Equal("51:: T51", CStr(f.cboTits.Items(0)))
            ' On the page 51 to 100, index 2 is record 53; choosing it moves the window to that
            ' title.
            f.cboTits.SelectedIndex = 2
            Assert.Equal("T53", f.TextTit.Text)
            Assert.Equal("53", f.numTitInTits.Text)
            ' Forward from 51 to 100 is the last page, 101 to 120.
            clicar(f, "downTits_Click")
            Assert.Equal("101:: T101", CStr(f.cboTits.Items(0)))
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub Previos_EditarODocumento()
            ' The program's single main window, shown so mDocs can be its MDI child.
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            mdi.Show()
            Dim f As mDocs = abrirDocs(pai:=mdi)
            escrever(f, "Tipo", "Nota", "texto para os prévios")
            ' Opens a Prévios window holding the document's text as a child of the same parent.
            clicar(f, "bEditarDocs_Click")
            Dim previo As mPrevio = mdi.MdiChildren.OfType(Of mPrevio)().Single()
            Assert.Equal("texto para os prévios", previo.rtfDoc.Text)
            previo.Close()
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub JustificadoCentradoEDireita_FicamAoRelerENosPrevios()
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            mdi.Show()
            Dim f As mDocs = abrirDocs(pai:=mdi)
            ' Paragraph starts: "um" at 0, "dois" at 3 (two letters plus the line feed), and
            ' "três" at 8.
            escrever(f, "Tipo", "Alinhados", "um" & vbLf & "dois" & vbLf & "três")
            f.rtfDoc.Select(0, 0) : clicar(f, "bJustify_Click")
            f.rtfDoc.Select(3, 0) : clicar(f, "bAlignCenter_Click")
            f.rtfDoc.Select(8, 0) : clicar(f, "bAlignRight_Click")
            ' Saved before closing, then reread from disk below.
            clicar(f, "bAtualizarRec_Click")
            f.Close()
            fecharLoja()

            f = abrirDocs(udtDoc.path, mdi)
            Dim esperados = {caSharp.ExtendedRichTextBox.RichTextAlign.Justify, caSharp.ExtendedRichTextBox.RichTextAlign.Center,
                             caSharp.ExtendedRichTextBox.RichTextAlign.Right}
            ' Reads each paragraph's alignment by putting the caret at its start, which moves the
            ' selection.
            Dim alinhamentos As Func(Of caSharp.ExtendedRichTextBox, caSharp.ExtendedRichTextBox.RichTextAlign()) =
                Function(r) {0, 3, 8}.Select(Function(p)
                                                 r.Select(p, 0)
                                                 Return r.SelectionAlignment
                                             End Function).ToArray()
            Assert.Equal(esperados, alinhamentos(f.rtfDoc))
            ' Justified text is written with the RTF control word \qj.
            Assert.Contains("\pard\qj ", f.rtfDoc.Rtf)
            ' The caret is put back at the start before the text is handed to a Prévio.
            f.rtfDoc.Select(0, 0)
            clicar(f, "bEditarDocs_Click")
            Dim previo As mPrevio = mdi.MdiChildren.OfType(Of mPrevio)().Single()
            Assert.Equal(esperados, alinhamentos(previo.rtfDoc))
            previo.Close()
            f.Close()
            fecharLoja()
        End Sub

        <Fact>
        Public Sub Desfragmentar_Simples_CompactaEGuardaOsNumeros()
            Dim f As mDocs = abrirDocs()
            tresDocumentos(f)
            ' Three saves of ever longer texts to record 3, so the compaction that follows has
            ' space to reclaim, as the size check shows.
            For Each texto As String In {"mais longo um", "ainda mais longo dois", "o mais longo de todos, três"}
                escrever(f, "Tipo B", "Meio", texto)
                clicar(f, "bAtualizarRec_Click")
            Next
            Dim antes As Long = FileLen(udtDoc.path & "bdDocRtfs")
            ' Compacts without removing untitled records, so all three titles remain.
            clicar(f, "noRemoverRec_Click")
            Assert.True(FileLen(udtDoc.path & "bdDocRtfs") < antes)
            Assert.Equal(3, udtDoc.totTits)
            Assert.Equal("3", f.recNumber.Text)           ' Tipo B stays on screen
            Assert.Equal("o mais longo de todos, três", f.rtfDoc.Text)
            clicar(f, "firstTip_Click")
            ' The last title of Tipo A is Alfa, record 2, whose text must survive the compaction.
            clicar(f, "lastTit_Click")
            Assert.Equal("2", f.recNumber.Text)
            Assert.Equal("texto dois", f.rtfDoc.Text)
            f.Close()
            fecharLoja()
        End Sub

    End Class

End Namespace
