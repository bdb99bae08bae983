' Drives the collection window: the user picks one of seven collection kinds (selAcervo 1 to 7),
' and the form shows one record of that kind in text boxes, combos and an RTF editor, loaded
' through doAce.getOneNomeTit. Edits go back through addTip or atualizar. chkChgs is the single
' save point, and it runs before a kind switch, on a refresh and on closing. Two shared flags
' guard re-entry: stopCmd keeps the guarded handlers from running inside one another, and
' yStopCBOs silences combo handlers while the code fills controls itself.
Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form

    Private Sub ToolStrip_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip.Paint
        Dim g As Graphics = e.Graphics
        Dim bounds As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        ' The brush is built over the strip's full client rectangle, so the vertical gradient runs
        ' from light gray at the top to white at the bottom.
        Dim rectBrush As New System.Drawing.Drawing2D.LinearGradientBrush(bounds,
        Color.LightGray, Color.White,
        Drawing2D.LinearGradientMode.Vertical)
        g.FillRectangle(rectBrush, bounds)
        rectBrush.Dispose()
    End Sub
    Private Sub bEditarDocs_Click(sender As Object, e As System.EventArgs) Handles bEditarDocs.Click
        ' The editor and cxLogin.rtfTmp both go to selectionInRtfs before the parent opens its
        ' preview.
        selectionInRtfs(Me.rtfDoc, cxLogin.rtfTmp)

        mMDIParent.myPrevio()
    End Sub
    Private Sub mColecoes_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A minimized window's Location does not give its normal position, so RestoreBounds
        ' supplies the position to restore next time.
        My.Settings.locCol = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)

        ' Combo handlers are silenced first, so closing the two dialogs below cannot trigger combo
        ' actions.
        yStopCBOs = True

        formularioClose = "Adições: Caixas de Combinação" : mMDIParent.closeModulo()

        formularioClose = "Alterar Nome da Coleção" : mMDIParent.closeModulo()

        ynLoadCol = False

        ' Pending edits are saved before the editor is cleared on the next line; in the reverse
        ' order the save would store an empty document.
        chkChgs()

        rtfDoc.Rtf = Nothing

        mMDIParent.txtModulo.Text = "Fecho Coleções"

        formularioClose = "FechoModulo" : mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub mColecoes_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Coleções" : mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub mColecoes_GotFocus(sender As System.Object, e As System.EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Coleções" : mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub myModulo()
        mMDIParent.dataRec.Text = myDataRecAce : mMDIParent.txtModulo.Text = "Módulo Coleções"
        ' Refreshes the parent's date and module labels for the record now shown.
        testes()
    End Sub
    Private Sub mColecoes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locCol : WordWrapTrue.Checked = True

        ' The combos are filled and given default selections before iniLoadDoc, which loads the
        ' first record into them.
        fontNameList(cboFontName) : cboFontName.SelectedIndex = 0

        cboFontSize.SelectedIndex = 5 : cboSch.SelectedIndex = 1

        iniLoadDoc()
    End Sub
    Private Sub bAtualizarRec_Click(sender As Object, e As System.EventArgs) Handles bAtualizarRec.Click
        ' A click that arrives while another guarded action is running is ignored; the flag is
        ' held for the whole refresh and save.
        If stopCmd Then Exit Sub 'previne dentro esta sub

        stopCmd = True

        yAtualizarCbos()

        chkChgs()

        stopCmd = False
    End Sub
    Private Sub yAtualizarCbos()
        ' Each dirty flag is cleared after its refresh, so repeated calls do nothing until the
        ' flag is set again.
        If yAtualizaTodosCboCol Then : putInUdt_AtualTitsClones() : putInClones_AllUdtAce() : atualizarCbos()

            yAtualizaTodosCboCol = False
        End If
        If yAtualizaDiverdosCol Then : atualizarDiversos()

            yAtualizaDiverdosCol = False
        End If
    End Sub
    Private Sub atualizarCbos()
        putTemas()

        putEstados()

        putPaises()
        putSitios() : putEstantes() : putPrateleiras() : putColunas()
    End Sub
    Private Sub atualizarDiversos()
        ' Index 1 of AddItensCbos and index 6 of showOneAcervo carry the renamable collection
        ' title; index 6 maps to kind 3 in the showOneAcervo handler.
        AddItensCbos.Items.Item(1) = "Alterar Nome da Coleção: '" & udtAce.divesosTit & "'"

        showOneAcervo.Items.Item(6) = udtAce.divesosTit
    End Sub
    Private Sub iniLoadDoc()
        ' getTip clears this flag at its end, so setting SelectedIndex below does not start the
        ' user actions.
        yStopCBOs = True

        AddItensCbos.Items.Item(1) = "Alterar Nome da Coleção: '" & udtAce.divesosTit & "'"

        showOneAcervo.Items.Item(6) = udtAce.divesosTit

        showOneAcervo.SelectedIndex = 2 : AddItensCbos.SelectedIndex = 0

        ' Kind 1 matches showOneAcervo index 2, selected just above.
        selAcervoClone = 0 : selAcervo = 1

        ' Every kind starts at record 1.
        udtAce.atualLiv =1 : udtAce.atualMoe =1 : udtAce.atualUse = 1
        udtAce.atualLic = 1 : udtAce.atualSel = 1: udtAce.atualMus = 1
        udtAce.atualMod = 1

        ' The clones are loaded from udtAce before the combos are refilled, and getTip then reads
        ' record 1 of kind 1 into them.
        putInClones_AllUdtAce() : atualizarCbos() : getTip()  : cboFirstListTips()

        txtPath.Text = "Pasta: " & clone_Path

        rtfDoc.BackColor = My.Settings.rtfCol_BackColor
    End Sub
    Private Sub AddItensCbos_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles AddItensCbos.SelectionChangeCommitted

        If yStopCBOs Then Exit Sub
        Select Case Me.AddItensCbos.SelectedIndex
            ' Index 0 opens the add-items dialog and index 1 opens the rename dialog; each is
            ' skipped if its load flag shows it already open.
            Case 0 : If yLoadAdItensAcervo Then Exit Sub
                mMDIParent.myDlgAdItensAcervo()
            Case 1 : If yLoadNewTitDiversos Then Exit Sub
                mMDIParent.myDlgNewTitDiversos()
        End Select
    End Sub
    Private Sub showOneAcervo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles showOneAcervo.SelectedIndexChanged
        If stopCmd Then Exit Sub '*** Previne as instruções no dentro desta sub

        ' When combos are silenced, stopCmd is released before exiting so later guarded calls are
        ' not blocked.
        stopCmd = True : If yStopCBOs Then stopCmd = False : Exit Sub

        ' Pending edits are saved under the old kind before the kind changes.
        chkChgs()
        ' List positions do not follow kind numbers: for example, index 3 gives kind 4 and index 0
        ' gives kind 5.
        Select Case Me.showOneAcervo.SelectedIndex
            Case 2 : selAcervoClone = 1 'livros
            Case 4 : selAcervoClone = 2 'musicas
            Case 6 : selAcervoClone = 3 'uteis
            Case 3 : selAcervoClone = 4 'moedas
            Case 0 : selAcervoClone = 5 'licencas
            Case 5 : selAcervoClone = 6 'selos
            Case 1 : selAcervoClone = 7 'modificadores
        End Select

        If selAcervo = selAcervoClone Then stopCmd = False : Exit Sub '*** previne Nada
        ' The current record positions are stored back for the old kind before selAcervo changes,
        ' so each kind keeps its own position.
        putInUdt_AtualTitsClones()

        selAcervo = selAcervoClone

        putInClones_AllUdtAce() : atualizarCbos()

        ' stopCmd must be False before getTip, which exits at once while the flag is set.
        stopCmd = False : getTip() : cboFirstListTips() : putsWrapDoc()

        stopCmd = False
    End Sub
    Private Sub putLblsSelBiblioteca()

        ' Kind 5 uses region, type and category captions; every other kind uses author, collection
        ' and state.
        If selAcervo = 1 Or selAcervo = 2 Or selAcervo = 3 Or selAcervo = 4 Or
       selAcervo = 6 Or selAcervo = 7 Then : eAutor.Text = "    Autor:" : eTemas.Text = "  Coleção:" : eEstado.Text = "   Estado:"
        ElseIf selAcervo = 5 Then : eAutor.Text = "   Região:" : eTemas.Text = "     Tipo:" : eEstado.Text = "Categoria:"
        End If
        If selAcervo = 4 Or selAcervo = 5 Then
            eEditor.Text = " Produtor:"
        ElseIf selAcervo = 6 Then
            eEditor.Text = "   Edição:"
        ElseIf selAcervo = 7 Then
            eEditor.Text = "    Série:"
        ElseIf selAcervo = 1 Or selAcervo = 2 Or selAcervo = 3 Then
            eEditor.Text = "Editor(a):"
        End If

        Select Case selAcervo
            ' The stamp checkbox shows only for kind 7, and the face value fields only for kinds 6
            ' and 7.
            Case 1 To 5 : chkCarimbo.Visible = False : eValorFacial.Visible = False : txtPrecoFacial.Visible = False
            Case 6 : chkCarimbo.Visible = False : eValorFacial.Visible = True : txtPrecoFacial.Visible = True
            Case 7 : chkCarimbo.Visible = True : eValorFacial.Visible = True : txtPrecoFacial.Visible = True
        End Select
    End Sub
    Private Sub chkChgs()
        ' Nothing is written unless the text changed.
        If Not ynTextChg Then Exit Sub

        Select Case selAcervo
            ' Each kind checks its own RTF store file against the current editor content.
            Case 1 : udt.yn = ynFileLenMax(clone_Path & "bdLivRtf", rtfDoc)
            Case 2 : udt.yn = ynFileLenMax(clone_Path & "bdMusRtf", rtfDoc)
            Case 3 : udt.yn = ynFileLenMax(clone_Path & "bdUseRtf", rtfDoc)
            Case 4 : udt.yn = ynFileLenMax(clone_Path & "bdModRtf", rtfDoc)
            Case 5 : udt.yn = ynFileLenMax(clone_Path & "bdLicRtf", rtfDoc)
            Case 6 : udt.yn = ynFileLenMax(clone_Path & "bdMoeRtf", rtfDoc)
            Case 7 : udt.yn = ynFileLenMax(clone_Path & "bdSelRtf", rtfDoc)
        End Select

        ' When the check returns True, a limit message appears and record 1 is reloaded instead of
        ' a save; stopCmd is cleared only for that getTip call and then restored.
        If udt.yn Then : msgBox_Max2Gb() : clone_AtualTit = 1
            Dim ynStopCmd As Boolean = stopCmd : stopCmd = False : getTip() : stopCmd = ynStopCmd
        Else : If ynAddTip Then : addTip()
            ElseIf ynTextChg Then
                atualizar()
            End If

            ' Change flags are reset only on the save path.
            putAllFlagsFalse()
        End If
    End Sub
    Private Sub getTip()

        If stopCmd Then Exit Sub '*** Previne as instruções no dentro desta sub

        stopCmd = True

        yStopCBOs = True '*** Previne evento cbos

        ' The returned title fills the title box.
        txTitulo.Text = doAce.getOneNomeTit(clone_HdlTit, selAcervo, clone_AtualTit,
                                                     txtAutor.Text, txtEditor.Text, clone_HdlRtf, rtfDoc.Rtf, _
                                                     clone_BytesRtf, udt.intNumUni, udt.dblPrecoUni, udt.dblTotalCustoUni, _
                                                     numTemaCol, numSituacao, numPais, numSitio, _
                                                     numEstante, numPrateleira, numColuna, _
                                                     chkCarimbo.Checked, udt.dblPrecoFacial, _
                                                     udt.dblPrecoNaPraca, txtDataAqui.Value, txtDataTema.Value, myDataRecAce, _
                                                     udt.sgl_Iva, decTotCusto, Me.qtdTotalCol, clone_hdlTot, stopCmd)

        ' numPic holds the current record position and is later shown in txtId.
        numPic = clone_AtualTit : myModulo()

        putLblsSelBiblioteca()

        ' The numbers read back are 1-based, while combo indexes are 0-based; a numPais of 1
        ' selects the first country.
        cboTemaColecao.SelectedIndex = (numTemaCol - 1) : cboEstado.SelectedIndex = (numSituacao - 1)

        cboPais.SelectedIndex = (numPais - 1) :cboSitio.SelectedIndex = (numSitio - 1) : cboEstante.SelectedIndex = (numEstante - 1)

        cboPrateleira.SelectedIndex = (numPrateleira - 1) : cboColuna.SelectedIndex = (numColuna - 1)

        getValores() : getLabelsTip() : getOnePic() : putAllFlagsFalse()

        yStopCBOs = False 'STOP LABEL INVISIVEL

    End Sub
    Private Sub addTip()

        ' putValores runs first so the udt fields carry the form's current values into the save.
        putValores()
        ' Parentheses around an argument make Visual Basic pass a copy, so the call cannot write
        ' back into those controls or the RTF.
        clone_BytesRtf = doAce.addNewTitLenDoc((txTitulo.Text), clone_HdlTit, clone_HdlRtf, (rtfDoc.Rtf),
                                               clone_TotalTits, (txtAutor.Text), (txtEditor.Text), cboTemaColecao.SelectedIndex, _
                                               cboEstado.SelectedIndex, cboPais.SelectedIndex, cboSitio.SelectedIndex, _
                                               cboEstante.SelectedIndex, cboPrateleira.SelectedIndex, cboColuna.SelectedIndex, udt.intNumUni, udt.dblPrecoUni,
                                               chkCarimbo.Checked, _
                                               udt.dblPrecoFacial, udt.dblPrecoNaPraca, _
                                               selAcervo, txtDataAqui.Value, txtDataTema.Value, myDataRecAce, udt.dblTotalCustoUni, udt.sgl_Iva, _
                                               decTotCusto, Me.qtdTotalCol, clone_hdlTot, stopCmd)

        ' With combo events suppressed, only the save and its total happen; the display is left as it is.
        putInUdt_clones_TotalTits() : If yStopCBOs Then Exit Sub '* parar label alfabético invisível

        ' The new record becomes current: with 10 records after the add, clone_AtualTit and numPic
        ' both become 10.
        yAtualizarCbos() : numPic = clone_TotalTits : clone_AtualTit = clone_TotalTits : myModulo()

        getValores()

        cboFirstListTips()
    End Sub
    Private Sub atualizar()

        putValores()
        ' Rewrites the record at clone_AtualTit. The unit price and unit count appear in the
        ' opposite order from addNewTitLenDoc's list, so argument lists cannot be copied between
        ' the two calls.
        doAce.atualizarRecord((txTitulo.Text), clone_HdlTit, clone_HdlRtf, (rtfDoc.Rtf), clone_AtualTit,
                              clone_BytesRtf, (txtAutor.Text), (txtEditor.Text), cboTemaColecao.SelectedIndex, cboEstado.SelectedIndex, cboPais.SelectedIndex, cboSitio.SelectedIndex, _
                              cboEstante.SelectedIndex, cboPrateleira.SelectedIndex, cboColuna.SelectedIndex, udt.dblPrecoUni, udt.intNumUni, udt.dblTotalCustoUni, _
                              chkCarimbo.Checked, udt.dblPrecoFacial, udt.dblPrecoNaPraca, selAcervo, txtDataAqui.Value, txtDataTema.Value, _
                              udt.sgl_Iva, decTotCusto, Me.qtdTotalCol, clone_hdlTot, stopCmd)


        ' With combos silenced, only the save happens, and the display is not refreshed.
        If yStopCBOs Then Exit Sub '*** Previne
        yAtualizarCbos() : getValores() : cboRefreshTips()

    End Sub
    Private Sub getValores()
        txtNumUni.Text = udt.intNumUni

        ' A value of 12345 shows as 12,345, with separators set by the current culture.
        txtQtdTotalAqui.Text = Format(qtdTotalCol, "##,##0")

        ' A value of 1234.5 shows as 1,234.50.
        txtCustosTotaisColecao.Text = Format(decTotCusto, "##,##0.00")

        ' The unit total always shows two decimals, so 0.5 appears as 0.50.
        txtPrecoUni.Text = udt.dblPrecoUni : txtTotalCustoUnidades.Text = Format(udt.dblTotalCustoUni, "#0.00")

        txTaxa.Text = udt.sgl_Iva : txtId.Text = numPic

        txtPrecoNaPraca.Text = udt.dblPrecoNaPraca.ToString

        ' The face price is written only for kinds 6 and 7, the kinds whose face value fields are
        ' visible.
        If selAcervo >= 6 Then : txtPrecoFacial.Text = udt.dblPrecoFacial.ToString : End If
    End Sub
End Class
