' Keeps a working copy, in the clone_ fields, of the counters, list handles and folder path of
' whichever collection selAcervo picks (1 to 7) out of the shared udtAce record, and writes the
' current-title index and title count back on demand. Combo boxes are refilled item by item from
' doAce.getTit_Colecoes, using 1-based item numbers, and the previous selection is restored
' afterwards. The menu handlers for sorting, defragmenting and searching use stopCmd as a busy
' flag. Navigation handlers call chkChgs before moving clone_AtualTit and then reload the record
' with getTip. yStopCBOs is raised around list refills and text edits.
Imports GreatMark
Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Copies the ten per-collection fields for the current selAcervo into the clone_ fields, so it
    ''' has to run after selAcervo changes and before any code here reads a clone_ value. A
    ''' selAcervo outside 1..7 matches no branch, and every clone keeps its previous value.
    ''' </summary>
    Private Sub putInClones_AllUdtAce() 
        Select Case selAcervo
            Case 1
                clone_TotalTits = udtAce.totalLiv
                clone_AtualTit = udtAce.atualLiv
                clone_HdlTit = udtAce.hdlLiv
                clone_HdlRtf = udtAce.hdlLivRtf
                clone_Path = udtAce.pathLiv
                clone_hdlTot = udtAce.hdlTotLiv
                clone_HdlTemas = udtAce.hdlTemasLiv
                clone_TotalTemas = udtAce.totalTemasLiv
                clone_HdlSituacoes = udtAce.hdlEstaLiv
                clone_TotalEstados = udtAce.totalEstaLiv
            Case 2
                clone_TotalTits = udtAce.totalMus
                clone_AtualTit = udtAce.atualMus
                clone_HdlTit = udtAce.hdlMus
                clone_HdlRtf = udtAce.hdlMusRtf
                clone_HdlTemas = udtAce.hdlTemasMus
                clone_TotalTemas = udtAce.totalTemasMus
                clone_HdlSituacoes = udtAce.hdlEstaMus
                clone_TotalEstados = udtAce.totalEstaMus
                clone_Path = udtAce.pathMus
                clone_hdlTot = udtAce.hdlTotMus
            Case 3
                clone_TotalTits = udtAce.totalUse
                clone_AtualTit = udtAce.atualUse
                clone_HdlTit = udtAce.hdlUse
                clone_HdlRtf = udtAce.hdlUseRtf
                clone_HdlTemas = udtAce.hdlTemasUse
                clone_TotalTemas = udtAce.totalTemasUse
                clone_HdlSituacoes = udtAce.hdlEstaUse
                clone_TotalEstados = udtAce.totalEstaUse
                clone_Path = udtAce.pathDiv
                clone_hdlTot = udtAce.hdlTotUse
            Case 4
                clone_TotalTits = udtAce.totalMod
                clone_AtualTit = udtAce.atualMod
                clone_HdlTit = udtAce.hdlMod
                clone_HdlRtf = udtAce.hdlModRtf
                clone_HdlTemas = udtAce.hdlTemasMod
                clone_TotalTemas = udtAce.totalTemasMod
                clone_HdlSituacoes = udtAce.hdlEstaMod
                clone_TotalEstados = udtAce.totalEstaMod
                clone_Path = udtAce.pathMod
                clone_hdlTot = udtAce.hdlTotMod
            Case 5
                clone_TotalTits = udtAce.totalLic
                clone_AtualTit = udtAce.atualLic
                clone_HdlTit = udtAce.hdllic
                clone_HdlRtf = udtAce.hdllicRtf
                clone_HdlTemas = udtAce.hdlTemasLic
                clone_TotalTemas = udtAce.totalTemasLic
                clone_HdlSituacoes = udtAce.hdlEstaLic
                clone_TotalEstados = udtAce.totalEstaLic
                clone_Path = udtAce.pathLic
                clone_hdlTot = udtAce.hdlTotLic
            Case 6
                clone_TotalTits = udtAce.totalMoe
                clone_AtualTit = udtAce.atualMoe
                clone_HdlTit = udtAce.hdlMoe
                clone_HdlRtf = udtAce.hdlMoeRtf
                clone_HdlTemas = udtAce.hdlTemasMoe
                clone_TotalTemas = udtAce.totalTemasMoe
                clone_HdlSituacoes = udtAce.hdlEstaMoe
                clone_TotalEstados = udtAce.totalEstaMoe
                clone_Path = udtAce.pathMoe
                clone_hdlTot = udtAce.hdlTotMoe
            Case 7
                clone_TotalTits = udtAce.totalSel
                clone_AtualTit = udtAce.atualSel
                clone_HdlTit = udtAce.hdlSel
                clone_HdlRtf = udtAce.hdlSelRtf
                clone_Path = udtAce.pathSel
                clone_hdlTot = udtAce.hdlTotSel
                clone_HdlTemas = udtAce.hdlTemasSel
                clone_TotalTemas = udtAce.totalTemasSel
                clone_HdlSituacoes = udtAce.hdlEstaSel
                clone_TotalEstados = udtAce.totalEstaSel
        End Select
    End Sub
    
    ''' <summary>
    ''' Writes back only the current-title position, for example clone_AtualTit into udtAce.atualMod
    ''' when selAcervo is 4. The other clone_ fields are not copied back here.
    ''' </summary>
    Private Sub putInUdt_AtualTitsClones() 
        Select Case selAcervo
            Case 1
                udtAce.atualLiv = clone_AtualTit
            Case 2
                udtAce.atualMus = clone_AtualTit
            Case 3
                udtAce.atualUse = clone_AtualTit
            Case 4
                udtAce.atualMod = clone_AtualTit
            Case 5
                udtAce.atualLic = clone_AtualTit
            Case 6
                udtAce.atualMoe = clone_AtualTit
            Case 7
                udtAce.atualSel = clone_AtualTit
        End Select
    End Sub
    
    ''' <summary>
    ''' Writes back only the title count for the selected collection. Like its sibling, it does
    ''' nothing when selAcervo is outside 1..7.
    ''' </summary>
    Private Sub putInUdt_clones_TotalTits() 
        Select Case selAcervo
            Case 1
                udtAce.totalLiv = clone_TotalTits
            Case 2
                udtAce.totalMus = clone_TotalTits
            Case 3
                udtAce.totalUse = clone_TotalTits
            Case 4
                udtAce.totalMod = clone_TotalTits
            Case 5
                udtAce.totalLic = clone_TotalTits
            Case 6
                udtAce.totalMoe = clone_TotalTits
            Case 7
                udtAce.totalSel = clone_TotalTits
        End Select
    End Sub
    
    ''' <summary>
    ''' Remembers the selected theme, rebuilds the list from items 1..clone_TotalTemas of
    ''' clone_HdlTemas, then restores the selection. When clone_TotalTemas is 0 the loop does not
    ''' run.
    ''' </summary>
    Public Sub putTemas() 
        selected_Index = cboTemaColecao.SelectedIndex
        cboTemaColecao.Items.Clear()
        For idxJ = 1 To clone_TotalTemas
            udt.sTit = doAce.getTit_Colecoes(clone_HdlTemas, idxJ)
            cboTemaColecao.Items.Add(udt.sTit)
        Next idxJ
        ' Clamps the old index to the new last item. For example, an old selection of 5 with only
        ' 3 themes left becomes 2. With an empty list and an old index of 0, it becomes -1, which
        ' leaves the combo box with no selection instead of raising an out-of-range error.
        If selected_Index >= clone_TotalTemas Then selected_Index = clone_TotalTemas - 1
        cboTemaColecao.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Same pattern as putTemas, but for the states list of the current collection, read through
    ''' clone_HdlSituacoes and clamped against clone_TotalEstados.
    ''' </summary>
    Public Sub putEstados() 
        selected_Index = cboEstado.SelectedIndex
        cboEstado.Items.Clear()
        For idxJ = 1 To clone_TotalEstados
            udt.sTit = doAce.getTit_Colecoes(clone_HdlSituacoes, idxJ)
            cboEstado.Items.Add(udt.sTit)
        Next idxJ
        If selected_Index >= clone_TotalEstados Then selected_Index = clone_TotalEstados - 1
        cboEstado.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Countries come from udtAce directly, not from the per-collection clones, so this list does
    ''' not depend on selAcervo. The old index is restored without clamping. The refreshed list must
    ''' therefore still hold at least that many entries, or ComboBox.SelectedIndex throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub putPaises() 
        selected_Index = cboPais.SelectedIndex
        cboPais.Items.Clear()
        For idxJ = 1 To udtAce.totalPaises
            udt.sTit = doAce.getTit_Colecoes(udtAce.hdlPaises, idxJ)
            cboPais.Items.Add(udt.sTit)
        Next idxJ
        cboPais.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Same unclamped refill as putPaises, for the sites list held in udtAce.hdlSitios.
    ''' </summary>
    Public Sub putSitios() 
        selected_Index = cboSitio.SelectedIndex
        cboSitio.Items.Clear()
        For idxJ = 1 To udtAce.totalSitios
            udt.sTit = doAce.getTit_Colecoes(udtAce.hdlSitios, idxJ)
            cboSitio.Items.Add(udt.sTit)
        Next idxJ
        cboSitio.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Same unclamped refill as putPaises, for the bookcases list held in udtAce.hdlEstantes.
    ''' </summary>
    Public Sub putEstantes() 
        selected_Index = cboEstante.SelectedIndex
        cboEstante.Items.Clear()
        For idxJ = 1 To udtAce.totalEstantes
            udt.sTit = doAce.getTit_Colecoes(udtAce.hdlEstantes, idxJ)
            cboEstante.Items.Add(udt.sTit)
        Next idxJ
        cboEstante.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Same unclamped refill as putPaises, for the shelves list held in udtAce.hdlPrateleiras.
    ''' </summary>
    Public Sub putPrateleiras() 
        selected_Index = cboPrateleira.SelectedIndex
        cboPrateleira.Items.Clear()
        For idxJ = 1 To udtAce.totalPrateleiras
            udt.sTit = doAce.getTit_Colecoes(udtAce.hdlPrateleiras, idxJ)
            cboPrateleira.Items.Add(udt.sTit)
        Next idxJ
        cboPrateleira.SelectedIndex = selected_Index
    End Sub
    
    ''' <summary>
    ''' Unlike the other list refills, this one raises yStopCBOs while the items are cleared and the
    ''' selection is set. Code that checks the flag can then tell this refill apart from a user's
    ''' choice.
    ''' </summary>
    Public Sub putColunas() 
        yStopCBOs = True
        selected_Index = cboColuna.SelectedIndex
        cboColuna.Items.Clear()
        For idxJ = 1 To udtAce.totalColunas
            udt.sTit = doAce.getTit_Colecoes(udtAce.hdlColunas, idxJ)
            cboColuna.Items.Add(udt.sTit)
        Next idxJ
        cboColuna.SelectedIndex = selected_Index
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' Reads each numeric text box into udt. It first tries a strict CType conversion. If that
    ''' throws, Val takes the leading number (0 if there is none), and the box is rewritten with the
    ''' value actually stored. For example, "12abc" in txtNumUni stores 12 and the box then shows
    ''' "12".
    ''' </summary>
    Private Sub putValores() 
        Try
            udt.intNumUni = CType(txtNumUni.Text,Integer)
        Catch excinf As Exception
            udt.intNumUni = Val(txtNumUni.Text)
            txtNumUni.Text = udt.intNumUni
        End Try
        Try
            udt.dblPrecoUni = CType(txtPrecoUni.Text,Double)
        Catch excinf As Exception
            udt.dblPrecoUni = Val(txtPrecoUni.Text)
            txtPrecoUni.Text = udt.dblPrecoUni
        End Try
        Try
            udt.dblPrecoNaPraca = CType(txtPrecoNaPraca.Text,Double)
        Catch excinf As Exception
            udt.dblPrecoNaPraca = Val(txtPrecoNaPraca.Text)
            txtPrecoNaPraca.Text = udt.dblPrecoNaPraca
        End Try
        ' The face-value price is read only for collections 6 and 7. For the others,
        ' udt.dblPrecoFacial keeps whatever it held before.
        If selAcervo >= 6 Then
            Try
                udt.dblPrecoFacial = CType(txtPrecoFacial.Text,Double)
            Catch excinf As Exception
                udt.dblPrecoFacial = Val(txtPrecoFacial.Text)
                txtPrecoFacial.Text = udt.dblPrecoFacial
            End Try
        End If
        Try
            udt.sgl_Iva = CType(txTaxa.Text,Single)
        Catch excinf As Exception
            udt.sgl_Iva = Val(txTaxa.Text)
            txTaxa.Text = udt.sgl_Iva
        End Try
    End Sub
    
    '                                               FUNÇÕES NO MENU
    Private Sub sortTips_Click(sender As Object,e As EventArgs) Handles sortTips.Click
        ' stopCmd blocks a second sort, defragment or search while one is marked as running. Here
        ' it is set and handed to doAce.sortTits, and this handler does not clear it.
        If stopCmd = True Then
            Return
        End If
        stopCmd = True
        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' Sorts the titles behind clone_HdlTit, covering clone_TotalTits entries. getTip and
        ' cboFirstListTips then reload the displayed record and list from the new order.
        doAce.sortTits(clone_HdlTit, clone_TotalTits, selAcervo, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
        cboFirstListTips()
    End Sub
    
    ''' <summary>
    ''' Same guard and stopCmd handling as sortTips. The defragment call also receives the folder
    ''' path and the RTF handle, because it works on the text store as well as the title list.
    ''' </summary>
    Private Sub Desfragmentar_Click(sender As Object,e As EventArgs) Handles Desfragmentar.Click
        If stopCmd = True Then
            Return
        End If
        stopCmd = True
        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doAce.defragTotalTits(clone_Path, clone_HdlTit, clone_HdlRtf, clone_TotalTits, selAcervo, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
    End Sub
    
    ''' <summary>
    ''' Runs the search when the search box is not empty. In Visual Basic, a string compared with
    ''' &lt;&gt; Nothing treats "" as Nothing, so an empty box skips all the work. Both stopCmd and
    ''' yStopCBOs are cleared at the end of every path that gets past the guard.
    ''' </summary>
    Private Sub searchAny() 
        If stopCmd = True Then
            Return
        End If
        stopCmd = True
        If txProcurar.Text <> Nothing Then
            addCobs(txProcurar, udt.strSearch)
            ' indexSch, the search-scope combo's position, decides which field the hit is
            ' highlighted in below: 0 title, 1 author, 2 publisher, 3 id, 4 document text, 5 the
            ' parent form's dataRec.
            indexSch = cboSch.SelectedIndex
            chkChgs()
            ' Searching is skipped entirely when the collection has fewer than 3 titles. The
            ' result flags are still cleared below in that case.
            If clone_TotalTits >= 3 Then
                startTimeSearching()
                yStopCBOs = True
                Cursor.Current = Cursors.WaitCursor
                ' Receives the search text, direction, handles, current record fields and
                ' clone_AtualTit. A non-negative posFind marks a hit, and the record to show is
                ' then taken from clone_AtualTit.
                posFind = doAce.searchFirstPos(udt.strSearch, yForward, clone_BytesRtf, clone_HdlTit, clone_HdlRtf, selAcervo, clone_AtualTit, txTitulo.Text, txtAutor.Text, txtEditor.Text, rtfDoc.Rtf, udt.intNumUni, udt.dblPrecoUni, udt.dblTotalCustoUni, numTemaCol, numSituacao, numPais, numSitio, numEstante, numPrateleira, numColuna, chkCarimbo.Checked, udt.dblPrecoFacial, udt.dblPrecoNaPraca, txtDataAqui.Value, txtDataTema.Value, My.Forms.mMDIParent.dataRec.Text, indexSch, clone_TotalTits, udt.sgl_Iva, txtCustosTotaisColecao.Text, qtdTotalCol, clone_hdlTot, txtId.Text, stopCmd)
                Cursor.Current = Cursors.Default
                If posFind >= 0 Then
                    numPic = clone_AtualTit : getTip()
                    myDataRecAce = My.Forms.mMDIParent.dataRec.Text
                    Try
                        If posFind >= 0 Then
                            Select Case indexSch
                                Case 0
                                    ' The text-box cases subtract 1, so posFind is treated as a
                                    ' 1-based position. A match at the very start gives posFind 1
                                    ' and selects from index 0.
                                    txTitulo.Select(posFind - 1, udt.strSearch.Length)
                                    txTitulo.Focus()
                                Case 1
                                    txtAutor.Select(posFind - 1, udt.strSearch.Length)
                                    txtAutor.Focus()
                                Case 2
                                    txtEditor.Select(posFind - 1, udt.strSearch.Length)
                                    txtEditor.Focus()
                                Case 3
                                    txtId.Select(posFind - 1, udt.strSearch.Length)
                                    txtId.Focus()
                                Case 4
                                    ' For document text, the view switches to tab 2 and the match
                                    ' is found again with RichTextBox.Find. Find returns a 0-based
                                    ' index, so no 1 is subtracted here.
                                    tabAcervo.SelectedIndex = 2
                                    posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                                    rtfDoc.Select(posFind, udt.strSearch.Length)
                                    rtfDoc.Focus()
                                Case 5
                                    My.Forms.mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                                    My.Forms.mMDIParent.dataRec.Focus()
                            End Select
                        End If
                    Catch ex As Exception
                    End Try
                    getLabelsTip()
                End If
                ' Called whether or not a match was found, with posFind carrying the outcome.
                timeSearching(posFind, totTime)
            End If
            putAllFlagsFalse()
        End If
        stopCmd = False
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' The folder dialog starts from the current path. A Nothing or empty result means nothing was
    ''' chosen, so the method returns before anything is closed. The order matters: the current
    ''' store is closed first, then the new path is saved to settings and udtAce.path, and only then
    ''' is the data loaded and the first document shown.
    ''' </summary>
    Private Sub abrirDataBase_Click(sender As Object,e As EventArgs) Handles abrirDataBase.Click
        chkChgs()
        gsFindText = pathPasta(clone_Path)
        If gsFindText = Nothing Then
            Return
        End If
        closeAce()
        clone_Path = gsFindText
        My.Settings.locOutraPastaAce = clone_Path
        udtAce.path = clone_Path
        My.Forms.cxLogin.load_Ace()
        iniLoadDoc()
    End Sub
    
    ''' <summary>
    ''' Titles are numbered from 1 to clone_TotalTits, so "last" means clone_AtualTit equals the
    ''' total. When the position already equals it, the handler returns without reloading.
    ''' </summary>
    Private Sub lastTit_Click(sender As Object,e As EventArgs) Handles lastTit.Click
        chkChgs()
        If clone_AtualTit = clone_TotalTits Then
            Return
        End If
        clone_AtualTit = clone_TotalTits
        getTip()
    End Sub
    
    ''' <summary>
    ''' Moves one title forward, stopping at the last one. With 10 titles and position 10, nothing
    ''' happens.
    ''' </summary>
    Private Sub nextTit_Click(sender As Object,e As EventArgs) Handles nextTit.Click
        chkChgs()
        If clone_AtualTit = clone_TotalTits Then
            Return
        End If
        clone_AtualTit += 1
        getTip()
    End Sub
    
    ''' <summary>
    ''' Asks for confirmation first, and a No answer leaves everything untouched. Unlike the
    ''' navigation handlers, this one does not call chkChgs before clearDocs runs.
    ''' </summary>
    Private Sub delTit_Click(sender As Object,e As EventArgs) Handles delTit.Click
        If msgBox_DelTexto() = vbNo Then
            Return
        End If
        yStopCBOs = True
        clearDocs()
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' Moves one title back, stopping at title 1.
    ''' </summary>
    Private Sub previousTit_Click(sender As Object,e As EventArgs) Handles previousTit.Click
        chkChgs()
        If clone_AtualTit = 1 Then
            Return
        End If
        clone_AtualTit -= 1
        getTip()
    End Sub
    
    ''' <summary>
    ''' Jumps to title 1. Returns without reloading if already there.
    ''' </summary>
    Private Sub firstTit_Click(sender As Object,e As EventArgs) Handles firstTit.Click
        chkChgs()
        If clone_AtualTit = 1 Then
            Return
        End If
        clone_AtualTit = 1
        getTip()
    End Sub
    
    ''' <summary>
    ''' Undo, and Redo below, act only on rtfDoc and only while it has focus. Otherwise the handler
    ''' does nothing.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object,e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        yStopCBOs = True
        If rtfDoc.Focused = True Then
            rtfDoc.Undo()
        End If
        yStopCBOs = False
    End Sub
    
    Private Sub btnRedo_Click(sender As Object,e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        yStopCBOs = True
        If rtfDoc.Focused = True Then
            rtfDoc.Redo()
        End If
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' Paste goes to whichever field has focus: on tab 0 one of the listed text boxes, on tab 2 the
    ''' document. Other tabs and other focused controls are ignored. yStopCBOs is raised because
    ''' pasting changes the text.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object,e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        yStopCBOs = True
        If tabAcervo.SelectedIndex = 0 Then
            If txTitulo.Focused = True Then
                txTitulo.Paste()
            ElseIf txtAutor.Focused = True Then
                txtAutor.Paste()
            ElseIf txtEditor.Focused = True Then
                txtEditor.Paste()
            ElseIf txtNumUni.Focused = True Then
                txtNumUni.Paste()
            ElseIf txtPrecoUni.Focused = True Then
                txtPrecoUni.Paste()
            ElseIf txtPrecoNaPraca.Focused = True Then
                txtPrecoNaPraca.Paste()
            ElseIf txtPrecoFacial.Focused Then
                txtPrecoFacial.Paste()
            End If
        ElseIf tabAcervo.SelectedIndex = 2 Then
            If rtfDoc.Focused = True Then
                rtfDoc.Paste()
            End If
        End If
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' Text boxes copy only a non-empty selection, through copyText. The document copies through
    ''' copyRTF whenever it has a selection, without needing focus. This handler changes no text, so
    ''' it does not touch yStopCBOs.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object,e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        If tabAcervo.SelectedIndex = 0 Then
            If txTitulo.Focused = True Then
                If txTitulo.SelectionLength > 0 Then
                    copyText(txTitulo)
                End If
            ElseIf txtAutor.Focused = True Then
                If txtAutor.SelectionLength > 0 Then
                    copyText(txtAutor)
                End If
            ElseIf txtEditor.Focused = True Then
                If txtEditor.SelectionLength > 0 Then
                    copyText(txtEditor)
                End If
            ElseIf txtNumUni.Focused = True Then
                If txtNumUni.SelectionLength > 0 Then
                    copyText(txtNumUni)
                End If
            ElseIf txtPrecoUni.Focused = True Then
                If txtPrecoUni.SelectionLength > 0 Then
                    copyText(txtPrecoUni)
                End If
            ElseIf txtDataTema.Focused = True Then
                ' A date picker has no selectable text, so its Value is converted to a string in
                ' tmpTextBox, which is then fully selected and copied to the clipboard.
                tmpTextBox.Text = txtDataTema.Value
                tmpTextBox.SelectAll
                tmpTextBox.Copy
            ElseIf txtDataAqui.Focused = True Then
                tmpTextBox.Text = txtDataAqui.Value
                tmpTextBox.SelectAll
                tmpTextBox.Copy
            ElseIf txtPrecoNaPraca.Focused = True Then
                If txtPrecoNaPraca.SelectionLength > 0 Then
                    copyText(txtPrecoNaPraca)
                End If
            ElseIf txtTotalCustoUnidades.Focused = True Then
                If txtTotalCustoUnidades.SelectionLength > 0 Then
                    copyText(txtTotalCustoUnidades)
                End If
            ElseIf txtQtdTotalAqui.Focused = True Then
                If txtQtdTotalAqui.SelectionLength > 0 Then
                    copyText(txtQtdTotalAqui)
                End If
            ElseIf txtCustosTotaisColecao.Focused = True Then
                If txtCustosTotaisColecao.SelectionLength > 0 Then
                    copyText(txtCustosTotaisColecao)
                End If
            ElseIf txtPrecoFacial.Focused Then
                If txtPrecoFacial.SelectionLength > 0 Then
                    copyText(txtPrecoFacial)
                End if
            End If
        ElseIf tabAcervo.SelectedIndex = 2 Then
            If rtfDoc.SelectionLength > 0 Then
                copyRTF(rtfDoc)
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Cut applies to the focused field only when it has a selection, so an empty selection never
    ''' clears the clipboard.
    ''' </summary>
    Private Sub btnCut_Click(sender As Object,e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        yStopCBOs = True
        If tabAcervo.SelectedIndex = 0 Then
            If txTitulo.Focused = True Then
                If txTitulo.SelectionLength > 0 Then
                    txTitulo.Cut()
                End If
            ElseIf txtAutor.Focused = True Then
                If txtAutor.SelectionLength > 0 Then
                    txtAutor.Cut()
                End If
            ElseIf txtEditor.Focused = True Then
                If txtEditor.SelectionLength > 0 Then
                    txtEditor.Cut()
                End If
            ElseIf txtNumUni.Focused = True Then
                If txtNumUni.SelectionLength > 0 Then
                    txtNumUni.Cut()
                End If
            ElseIf txtPrecoUni.Focused = True Then
                If txtPrecoUni.SelectionLength > 0 Then
                    txtPrecoUni.Cut()
                End If
            ElseIf txtPrecoNaPraca.Focused = True Then
                If txtPrecoNaPraca.SelectionLength > 0 Then
                    txtPrecoNaPraca.Cut()
                End If
            ElseIf txtPrecoFacial.Focused Then
                If txtPrecoFacial.SelectionLength > 0 Then
                    txtPrecoFacial.Cut()
                End If
            End If
        ElseIf tabAcervo.SelectedIndex = 2 Then
            If rtfDoc.SelectionLength > 0 Then
                rtfDoc.Cut()
            End If
        End If
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' Selects all text in the focused field of tab 0, or in the document on tab 2 when it has
    ''' focus.
    ''' </summary>
    Private Sub mnuEditSelectAll_Click(sender As Object,e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        yStopCBOs = True
        If tabAcervo.SelectedIndex = 0 Then
            If txTitulo.Focused = True Then
                txTitulo.SelectAll()
            ElseIf txtId.Focused = True Then
                txtId.SelectAll()
            ElseIf txtAutor.Focused = True Then
                txtAutor.SelectAll()
            ElseIf txtEditor.Focused = True Then
                txtEditor.SelectAll()
            ElseIf txtNumUni.Focused = True Then
                txtNumUni.SelectAll()
            ElseIf txtPrecoUni.Focused = True Then
                txtPrecoUni.SelectAll()
            ElseIf txtPrecoNaPraca.Focused = True Then
                txtPrecoNaPraca.SelectAll()
            ElseIf txtTotalCustoUnidades.Focused = True Then
                txtTotalCustoUnidades.SelectAll()
            ElseIf txtQtdTotalAqui.Focused = True Then
                txtQtdTotalAqui.SelectAll()
            ElseIf txtCustosTotaisColecao.Focused = True Then
                txtCustosTotaisColecao.SelectAll()
            ElseIf txtPrecoFacial.Focused Then
                txtPrecoFacial.SelectAll()
            End If
        ElseIf tabAcervo.SelectedIndex = 2 Then
            If rtfDoc.Focused = True Then
                rtfDoc.SelectAll()
            End If
        End If
        yStopCBOs = False
    End Sub
    
    ''' <summary>
    ''' WordWrapTrue and WordWrapFalse act as a pair of options. Each sets ynWrapDoc and the check
    ''' marks, then putsWrapDoc applies the flag to the document.
    ''' </summary>
    Private Sub WordWrapTrue_Click(sender As Object,e As EventArgs) Handles WordWrapTrue.Click
        ynWrapDoc = True
        WordWrapTrue.Checked = True
        WordWrapFalse.Checked = False
        putsWrapDoc
    End Sub
    
    Private Sub putsWrapDoc() 
        rtfDoc.WordWrap = ynWrapDoc
    End Sub
    
    Private Sub WordWrapFalse_Click(sender As Object,e As EventArgs) Handles WordWrapFalse.Click
        ynWrapDoc = False
        WordWrapTrue.Checked = False
        WordWrapFalse.Checked = True
        putsWrapDoc
    End Sub
    
    ''' <summary>
    ''' Shows the position and total as two labels, for example "3" and "de 10".
    ''' </summary>
    Private Sub getLabelsTip() 
        numTitInTits.Text = clone_AtualTit
        totTits.Text = "de " & clone_TotalTits
    End Sub
    
    ''' <summary>
    ''' Clears the two flags ynAddTip and ynTextChg. searchAny calls this after every non-empty
    ''' search, whether or not a match was found.
    ''' </summary>
    Private Sub putAllFlagsFalse() 
        ynAddTip = False
        ynTextChg = False
    End Sub
    
End Class
