Namespace DalvoVex.Tests

    ''' <summary>
    ''' Abreviaturas (mAbr, csAbr) and Expressões (mExp, csExp): the jobs driven through the forms'
    ''' own handlers, on a store opened as cxLogin.load_Abr / load_Exp open it.
    ''' </summary>
    Public Class AbrExpTests
        Implements IDisposable

        ''' <summary>
        ''' The main window's default instance, made by the forms' calls, is disposed after each
        ''' test: left to the finalizer, its tool-strip combo box throws at domain unload under Mono
        ''' and the runner's summary is lost. With it gone the program is as before its main window
        ''' loaded: the next one's Load must not open Contatos on another test's closed files.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Global.DalvoVex.My.MyProject.Forms.mMDIParent = Nothing
            ynFormMDILoad = False
        End Sub

        ''' <summary>
        ''' With no argument a fresh folder is made; passing a folder reopens that store, which is
        ''' how tests check what survived a close. Either way the store must be closed with closeAbr
        ''' before it is opened again.
        ''' </summary>
        Private Shared Function abrirAbr(Optional ByVal pasta As String = Nothing) As String
            If pasta Is Nothing Then pasta = novaPasta()
            My.Settings.Status_Visible = False
            doAbr = New GreatMark.csAbr
            ' udtAbr is reset to its defaults so that no handle, count or current record from an
            ' earlier test reaches openFiles; only the path is set.
            udtAbr = Nothing
            udtAbr.path = pasta
            doAbr.openFiles(udtAbr)
            Return pasta
        End Function

        Private Shared Function novoForm() As mAbr
            Dim f As New mAbr
            ' Showing the form raises its Load event, so the window lists the open store before
            ' any button is clicked.
            f.Show()
            Return f
        End Function

        ''' <summary>Adds a record as a user does: New, type title and text, save.</summary>
        Private Shared Sub novoRegisto(ByVal f As mAbr, ByVal tit As String, ByVal texto As String)
            f.newTit.PerformClick()
            f.TextTit.Text = tit
            f.rtfDoc.Text = texto
            f.bAtualizarRec.PerformClick()
        End Sub

        ''' <summary>Fills the store, as saving from the window does, with records t2 .. tN.</summary>
        Private Shared Sub registosAte(ByVal ultimo As Integer)
            Dim stopCmd As Boolean
            ' A new store already holds one blank record, so starting at 2 gives record n the
            ' title "tn". registosAte(60) leaves 60 records, whose titles are the blank one and
            ' t2..t60. The local stopCmd only receives the flag the store clears.
            For n As Integer = 2 To ultimo
                doAbr.addNewTitLenDoc("t" & n, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, "", "", udtAbr.totTips, stopCmd)
            Next
        End Sub

        Private Shared Function titulos(ByVal f As mAbr) As String()
            ' Each item is "n:: title", numbered from 1, so the blank first record shows as "1::
            ' ".
            Return f.cboTits.Items.Cast(Of String).ToArray()
        End Function

        <Fact>
        Public Sub NovasAbreviaturasFormatadasFicamAposReiniciar()
            Dim pasta As String = abrirAbr()
            Dim f As mAbr = novoForm()
            ' A store opened in an empty folder starts with exactly one record, which is blank.
            Assert.Equal(1, udtAbr.totTips)
            For Each t As String In {"abr", "pág", "séc"}
                f.newTit.PerformClick()
                f.TextTit.Text = t
                f.rtfDoc.Text = "texto de " & t
                f.rtfDoc.SelectAll()
                ' The whole text is made bold so that the check after reopening sees whether
                ' formatting went through the save as RTF.
                f.rtfDoc.SelectionFont = New Font(f.rtfDoc.Font, FontStyle.Bold)
                ' The third is left unsaved: closing the window saves it.
                If t <> "séc" Then f.nextTit.PerformClick()
            Next
            f.Close()
            closeAbr()

            abrirAbr(pasta)
            ' After reopening there are the blank record plus abr, pág and séc, so 4 in all.
            Assert.Equal(4, udtAbr.totTips)
            f = novoForm()
            Assert.Equal({"1:: ", "2:: abr", "3:: pág", "4:: séc"}, titulos(f))
            f.lastTit.PerformClick()
            Assert.Equal("séc", f.TextTit.Text)
            Assert.Equal("texto de séc", f.rtfDoc.Text.TrimEnd())
            f.rtfDoc.Select(0, 3)
            ' The first three characters must still be bold after the reopen.
            Assert.True(f.rtfDoc.SelectionFont.Bold)
            Assert.NotEqual("", Global.DalvoVex.My.MyProject.Forms.mMDIParent.dataRec.Text)
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub PrimeiroRegistoDeUmaLojaNova_TemDataAntesEDepoisDeGuardarEReabrir()
            Dim pasta As String = abrirAbr()
            Dim f As mAbr = novoForm()
            ' The date is read before anything is saved. Its match after reopening shows that the
            ' first record kept its date.
            Dim data As String = Global.DalvoVex.My.MyProject.Forms.mMDIParent.dataRec.Text
            Assert.True(IsDate(data))
            ' No newTit here: the title goes into the blank first record itself, so the store
            ' still holds one record.
            f.TextTit.Text = "abr"
            f.bAtualizarRec.PerformClick()
            f.Close()
            closeAbr()
            abrirAbr(pasta)
            f = novoForm()
            Assert.Equal("abr", f.TextTit.Text)
            Assert.Equal(data, Global.DalvoVex.My.MyProject.Forms.mMDIParent.dataRec.Text)
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub EdicaoGuardaAoMudarDeRegisto_SoORegistoAtual()
            abrirAbr()
            Dim f As mAbr = novoForm()
            novoRegisto(f, "um", "primeiro")
            novoRegisto(f, "dois", "segundo")
            f.previousTit.PerformClick()
            ' Record 2 is edited and then left by nextTit without pressing save. Moving to another
            ' record must save this edit and nothing else.
            f.TextTit.Text = "UM"
            f.rtfDoc.Text = "primeiro, agora com um texto muito mais comprido do que era"
            f.nextTit.PerformClick()
            Assert.Equal("dois", f.TextTit.Text)
            f.previousTit.PerformClick()
            Assert.Equal("UM", f.TextTit.Text)
            Assert.StartsWith("primeiro, agora com", f.rtfDoc.Text)
            f.firstTit.PerformClick()
            ' Record 1 is the blank record every new store starts with.
            Assert.Equal("", f.TextTit.Text)
            f.lastTit.PerformClick()
            ' The RichTextBox may add trailing whitespace, so it is trimmed before comparing.
            Assert.Equal("segundo", f.rtfDoc.Text.TrimEnd())
            Assert.Equal({"1:: ", "2:: UM", "3:: dois"}, titulos(f))
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub OrdenarPorTitulo_AZ_ENavegarDepois()
            abrirAbr()
            Dim f As mAbr = novoForm()
            novoRegisto(f, "pera", "p")
            novoRegisto(f, "Ameixa", "a")
            novoRegisto(f, "banana", "b")
            f.sortTips.PerformClick()
            ' The blank title stays first, and "Ameixa" is placed before "banana" and "pera".
            Assert.Equal({"1:: ", "2:: Ameixa", "3:: banana", "4:: pera"}, titulos(f))
            ' The busy flag is free again: the next record opens.
            f.firstTit.PerformClick()
            f.nextTit.PerformClick()
            Assert.Equal("Ameixa", f.TextTit.Text)
            Assert.Equal("a", f.rtfDoc.Text.TrimEnd())
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub PesquisarPorTextoTituloENumero_NasDuasDirecoes()
            abrirAbr()
            Dim f As mAbr = novoForm()
            novoRegisto(f, "alfa", "nada aqui")
            novoRegisto(f, "beta", "Olá mundo inteiro")
            novoRegisto(f, "gama", "outro")
            f.firstTit.PerformClick()
            f.txProcurar.Text = "MUNDO"
            f.cboSch.SelectedIndex = 1
            f.frenteSch.PerformClick()
            ' The records are blank, alfa, beta and gama, so the text "Olá mundo inteiro" of beta
            ' is record 3. The upper-case "MUNDO" still matches it at index 4, after the four
            ' characters of "Olá ".
            Assert.Equal(3, udtAbr.atualTip)
            Assert.Equal("beta", f.TextTit.Text)
            Assert.Equal(4, f.rtfDoc.SelectionStart)

            ' Backwards from record 3 goes round from the first to the last.
            f.txProcurar.Text = "a"
            f.cboSch.SelectedIndex = 0
            f.atrasSch.PerformClick()
            ' Search index 0 looks at titles: "alfa" at record 2 comes first going backwards, then
            ' the search wraps past record 1 to gama at record 4. In "gama" the selection starts
            ' at 1.
            Assert.Equal(2, udtAbr.atualTip)
            f.atrasSch.PerformClick()
            Assert.Equal(4, udtAbr.atualTip)
            Assert.Equal(1, f.TextTit.SelectionStart)

            f.txProcurar.Text = "2"
            ' Index 3 searches by record number, so "2" opens record 2 (alfa) and puts its number
            ' in recNumber.
            f.cboSch.SelectedIndex = 3
            f.frenteSch.PerformClick()
            Assert.Equal("alfa", f.TextTit.Text)
            Assert.Equal("2", f.recNumber.Text)
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub ApagarEDesfragmentar_RetirandoOsSemTitulo()
            Dim pasta As String = abrirAbr()
            Dim f As mAbr = novoForm()
            novoRegisto(f, "fica", "um texto")
            novoRegisto(f, "sai", "outro texto")
            ' The longer text is saved again, which leaves the old text of "sai" behind as unused
            ' bytes in bdAbrRtfs.
            f.rtfDoc.Text = "outro texto, agora maior do que era antes de ser mudado"
            f.bAtualizarRec.PerformClick()

            ' Plain defrag keeps every record and takes the gap out: the texts of "fica" and of
            ' the new "sai" are all that is left in the file.
            f.noRemoverRec.PerformClick()
            Assert.Equal(3, udtAbr.totTips)
            Dim lenFica As Integer
            ' The file length after the defrag is the text length of record 2 (fica) plus the
            ' current lenRtf of "sai". The blank record adds nothing, so the old text must be
            ' gone.
            doAbr.readTit(lenFica, udtAbr.hdlTip, udtAbr.hdlRtf, 2, "", "", False)
            Assert.Equal(CLng(lenFica + udtAbr.lenRtf), FileLen(pasta & "bdAbrRtfs"))
            Assert.Equal("sai", f.TextTit.Text)

            ' Delete only blanks; the defrag that removes untitled records drops it and the blank
            ' record of the new store.
            ' Closing the question box is not a No: the text is cleared.
            responder(Sub() f.delTit.PerformClick())
            Assert.Equal("", f.TextTit.Text)
            f.bAtualizarRec.PerformClick()
            ' Deleting only clears the record: it still counts among the 3 records until a defrag
            ' removes it.
            Assert.Equal(3, udtAbr.totTips)
            ' Exactly one message is expected. Blank and cleared records both go, so "fica" is the
            ' only record left, shown as "1:: fica".
            Assert.Single(responder(Sub() f.yesRemoveRec.PerformClick()))
            Assert.Equal(1, udtAbr.totTips)
            Assert.Equal({"1:: fica"}, titulos(f))
            Assert.Equal("fica", f.TextTit.Text)
            Assert.Equal("um texto", f.rtfDoc.Text.TrimEnd())
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub SemLicenca_DecimaAbreviaturaAceite_DecimaPrimeiraRecusadaComAMensagem()
            abrirAbr()
            ' Records t2..t9 give 9 records with the blank one, so the tenth, "dez", is the last
            ' allowed without a licence.
            registosAte(9)
            ' ylicenca_FromLogin False makes the window run unlicensed, whatever an earlier test
            ' left.
            udtLic.ylicenca_FromLogin = False
            Dim f As mAbr = novoForm()
            Assert.Empty(responder(Sub() novoRegisto(f, "dez", "d")))
            Assert.Equal(10, udtAbr.totTips)
            ' At 10 records, New gives one message, stays on "dez" and adds nothing, and closing
            ' the window adds nothing either.
            Assert.Single(responder(Sub() f.newTit.PerformClick()))
            Assert.Equal("dez", f.TextTit.Text)
            f.Close()
            Assert.Equal(10, udtAbr.totTips)
            closeAbr()
        End Sub

        <Fact>
        Public Sub AbrirOutraPasta_MostraAsAbreviaturasDessaPasta()
            Dim outra As String = abrirAbr()
            Dim stopCmd As Boolean
            ' The other folder gets the blank record plus "de la" and is closed before the store
            ' used by the window is opened.
            doAbr.addNewTitLenDoc("de la", udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, "", "", udtAbr.totTips, stopCmd)
            closeAbr()
            Dim antes As String = My.Settings.locOutraPastaAbr
            abrirAbr()
            Dim f As mAbr = novoForm()
            novoRegisto(f, "daqui", "d")
            ' The callback plays the user in the folder dialog: it picks the other folder and
            ' confirms with OK.
            responder(Sub() f.abrirDataBase.PerformClick(),
                      Sub(d)
                          folder_Browser_Dialog.SelectedPath = outra
                          d.DialogResult = DialogResult.OK
                      End Sub)
            Assert.Equal(outra, udtAbr.path)
            Assert.Equal(outra, My.Settings.locOutraPastaAbr)
            ' The list now shows the other folder's records, and "daqui" from the first store is
            ' not listed.
            Assert.Equal({"1:: ", "2:: de la"}, titulos(f))
            f.Close()
            closeAbr()
            ' The saved folder setting is put back so that other tests and later runs do not start
            ' from this test's folder.
            My.Settings.locOutraPastaAbr = antes
        End Sub

        <Fact>
        Public Sub ListaPorPaginasDe50()
            abrirAbr()
            registosAte(60)
            Dim f As mAbr = novoForm()
            ' With 60 records only the first 50 are listed at first.
            Assert.Equal(50, f.cboTits.Items.Count)
            ' The next page starts at 50 and ends at 100. Since 50 is below 60, it lists rows
            ' 51..60 and does not wrap.
            f.downTits.PerformClick()
            Assert.Equal({"51:: t51", "52:: t52", "53:: t53", "54:: t54", "55:: t55", "56:: t56", "57:: t57",
                          "58:: t58", "59:: t59", "60:: t60"}, titulos(f))
            ' Row index 2 of this page is title number 53, so t53 is loaded into the editor.
            f.cboTits.SelectedIndex = 2
            Assert.Equal("t53", f.TextTit.Text)
            f.Close()
            closeAbr()
        End Sub

        <Fact>
        Public Sub Sublinhar_NasDuasJanelas()
            abrirAbr()
            Dim f As mAbr = novoForm()
            f.rtfDoc.Text = "abc"
            f.rtfDoc.SelectAll()
            f.btnUnderline.PerformClick()
            Assert.True(f.rtfDoc.SelectionFont.Underline)
            ' A second click on the same selection removes the underline it added.
            f.btnUnderline.PerformClick()
            Assert.False(f.rtfDoc.SelectionFont.Underline)
            f.Close()
            closeAbr()

            abrirExp()
            Dim g As New mExp
            g.Show()
            g.rtfDoc.Text = "abc"
            g.rtfDoc.SelectAll()
            g.btnUnderline.PerformClick()
            Assert.True(g.rtfDoc.SelectionFont.Underline)
            g.Close()
            closeExp()
        End Sub

        Private Shared Function abrirExp() As String
            Dim pasta As String = novaPasta()
            ' Expressions have their own store object and state, so nothing set on doAbr or udtAbr
            ' affects them.
            doExp = New GreatMark.csExp
            udtExp = Nothing
            udtExp.path = pasta
            doExp.openFiles(udtExp)
            Return pasta
        End Function

        <Fact>
        Public Sub Expressoes_MesmosTrabalhosNosSeusFicheiros()
            Dim pasta As String = abrirExp()
            Dim g As New mExp
            g.Show()
            For Each t As String In {"por outro lado", "de facto", "a saber"}
                g.newTit.PerformClick()
                g.TextTit.Text = t
                g.rtfDoc.Text = "uso de " & t
                g.bAtualizarRec.PerformClick()
            Next
            g.sortTips.PerformClick()
            ' Sorting behaves as for abbreviations: the blank record first, then the titles.
            Assert.Equal({"1:: ", "2:: a saber", "3:: de facto", "4:: por outro lado"}, g.cboTits.Items.Cast(Of String).ToArray())
            g.txProcurar.Text = "FACTO"
            g.cboSch.SelectedIndex = 1
            g.frenteSch.PerformClick()
            Assert.Equal("de facto", g.TextTit.Text)
            ' A search with an empty box leaves the edit before it to be saved on closing.
            g.rtfDoc.Text = "uso de de facto, revisto"
            g.txProcurar.Text = ""
            g.frenteSch.PerformClick()
            g.Close()
            closeExp()
            ' Expressions write their own file and never bdAbrRtfs.
            Assert.True(File.Exists(pasta & "bdExpRtfs"))
            Assert.False(File.Exists(pasta & "bdAbrRtfs"))

            ' udtExp still holds the folder, so the store reopens in place with 4 records. After
            ' the sort, "de facto" is record 3.
            doExp.openFiles(udtExp)
            Assert.Equal(4, udtExp.totTips)
            Dim stopCmd As Boolean, lenRtf As Integer, rtf As String = "", dataRec As String = ""
            Assert.Equal("de facto", doExp.readTit(lenRtf, udtExp.hdlTip, udtExp.hdlRtf, 3, rtf, dataRec, stopCmd))
            Assert.Contains("revisto", rtf)
            closeExp()
        End Sub

        ''' <summary>
        ''' The store's own rules the forms rest on: every member clears stopCmd, reading past the
        ''' end gives an empty record, and a defrag that removes every record leaves one blank one.
        ''' </summary>
        <Fact>
        Public Sub Loja_LibertaStopCmd_ForaDoFim_DesfragmentarTudo()
            abrirAbr()
            Dim stopCmd As Boolean = True, lenRtf As Integer = 9, rtf As String = "x", dataRec As String = "y"
            ' The store has one record, so record 5 is past the end. Every output is cleared, and
            ' stopCmd goes from True back to False.
            Assert.Equal("", doAbr.readTit(lenRtf, udtAbr.hdlTip, udtAbr.hdlRtf, 5, rtf, dataRec, stopCmd))
            Assert.False(stopCmd)
            Assert.Equal("", rtf)
            Assert.Equal(0, lenRtf)
            stopCmd = True
            doAbr.addNewTitLenDoc("", udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, "{\rtf1 a}", "d", udtAbr.totTips, stopCmd)
            Assert.False(stopCmd)
            ' Adding a record makes it the current one, so atualTip moves from 1 to 2.
            Assert.Equal(2, udtAbr.atualTip)
            stopCmd = True
            doAbr.atualizarRecord("", udtAbr.hdlTip, udtAbr.hdlRtf, 2, "{\rtf1 b}", lenRtf, stopCmd)
            Assert.False(stopCmd)
            stopCmd = True
            doAbr.sortTips(udtAbr.hdlTip, udtAbr.totTips, stopCmd)
            Assert.False(stopCmd)
            stopCmd = True
            ' Passing True removes untitled records. Both records are untitled, yet one blank
            ' record is left and the store is never empty.
            doAbr.defragTotalTits(udtAbr.path, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.totTips, True, stopCmd)
            Assert.False(stopCmd)
            Assert.Equal(1, udtAbr.totTips)
            Assert.Equal("", doAbr.readTit(lenRtf, udtAbr.hdlTip, udtAbr.hdlRtf, 1, rtf, dataRec, stopCmd))
            Assert.Equal("", rtf)
            closeAbr()
        End Sub

    End Class

End Namespace
