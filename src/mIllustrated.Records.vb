Partial Public Class mIllustrated
    Inherits System.Windows.Forms.Form

    'controle do processo

    'filtros e indexadores

    'nome do arquivo

    'atualizar e salvar

#Region "CMND TEXT"

#Region "ATUALIZAR FUNCTION"
    Private Sub getPic()

        ' Fetches the legend and its date for the current picture; the same call also receives the
        ' picture links and number that the step buttons and numPic use.
        txLegenda.Text = doIlu.legendaPic(udtIlu.atualPic, udtIlu.hdlPic, udtIlu.NextPic, udtIlu.BackPic, udtIlu.numPic, dataLegenda.Text)
        '___________________________________________________________________________________
        If ynSearchingPic Then
            ynSearchingPic = False
            If posFind >= 0 Then
                Select Case cboSch.SelectedIndex
                    Case 5
                        'With
                        txLegenda.Select(posFind - 1, udt.strSearch.Length)
                        txLegenda.Focus()

                    Case 6
                        'dataLeg
                        dataLegenda.Select(posFind - 1, udt.strSearch.Length)
                        dataLegenda.Focus()
                End Select
            End If
        End If
        ' The image file is named by the picture number alone, so picture 12 loads path &
        ' "12.jpg"; LoadAsync keeps the form responsive while it reads.
        picIlus.LoadAsync(udtIlu.path & udtIlu.atualPic & ".jpg")
        getLabelsPic()
        ' Loading a picture is not an edit, so the picture flags are cleared after the legend is
        ' filled in.
        falseAllFlagsPic()
    End Sub
    Private Sub addTip()
        ' Writes the new tip together with its first title, RTF text and first picture legend in
        ' one call and keeps the returned RTF length in udtIlu.lenRtf for later updates.
        udtIlu.lenRtf = doIlu.addNewTipLenDoc(TextTip.Text, TextTit.Text, udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.firstTit, udtIlu.lastTit, udtIlu.nextTit, udtIlu.backTit, udtIlu.totTips, udtIlu.totTits,
                                      udtIlu.atualTip, udtIlu.atualTit, rtfDoc.Rtf,
                                      myDataRecIlu, udtIlu.hdlPic, udtIlu.atualPic, txLegenda.Text, udtIlu.totalPics, udtIlu.FirstPic, udtIlu.LastPic, udtIlu.NextPic, udtIlu.BackPic,
                                      dataLegenda.Text, stopCmd)
        ' When the document is being changed from code the list and statistics refresh is skipped.
        If yStopCBOs Then Exit Sub
        myModulo()
        mMDIParent.my_Estatisticas()
        ' A new tip changes both lists, so both are reloaded from their first entries.
        cboFirstListTips()
        cboFirstListTits()
    End Sub
    Private Sub addTit()
        ' Appends a title to the current tip with its RTF text and first picture; the returned RTF
        ' length is kept for the next update of this record.
        udtIlu.lenRtf = doIlu.addNewTitLenDoc(TextTip.Text, TextTit.Text, udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.lastTit, udtIlu.nextTit, udtIlu.backTit, udtIlu.totTits,
                                      udtIlu.atualTip, udtIlu.atualTit, rtfDoc.Rtf, myDataRecIlu, udtIlu.numTitInTits, udtIlu.hdlPic, udtIlu.atualPic, txLegenda.Text, udtIlu.totalPics,
                                      udtIlu.FirstPic, udtIlu.LastPic, udtIlu.NextPic, udtIlu.BackPic, dataLegenda.Text, udtIlu.totalTitsInTip, udtIlu.numPicsInTit, stopCmd)
        If yStopCBOs Then Exit Sub
        myModulo()
        mMDIParent.my_Estatisticas()
        ' Copies the record date back from the main window, presumably as updated by the add call,
        ' so the stored date and the local copy agree.
        myDataRecIlu = mMDIParent.dataRec.Text
        cboRefreshTips()
        cboFirstListTits()
    End Sub
    Private Sub add_Pic()
        ' Adds the picture legend typed after newPicClik as a new picture of the current title and
        ' updates the picture links and counts.
        doIlu.newTotalPics(txLegenda.Text, udtIlu.hdlTit, udtIlu.hdlPic, udtIlu.atualTit, udtIlu.atualPic, udtIlu.totalPics, udtIlu.LastPic, udtIlu.NextPic, udtIlu.BackPic, udtIlu.numPic, dataLegenda.Text, udtIlu.numPicsInTit)
        If yStopCBOs Then Exit Sub
        mMDIParent.my_Estatisticas()
    End Sub
    Private Sub atualizar()
        ' Rewrites the current tip, title and RTF in place, passing the stored RTF length so the
        ' record can be handled against its previous size.
        doIlu.upDateRecord(TextTip.Text, TextTit.Text, udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.atualTip, udtIlu.atualTit, rtfDoc.Rtf, udtIlu.lenRtf, stopCmd)
        If yStopCBOs Then Exit Sub
        cboRefreshTips()
        cboRefreshTits()
    End Sub
    Private Sub atualizarPic()
        ' Only the legend text of the current picture is rewritten; the image file is saved
        ' separately by colarPics.
        doIlu.atualizarPics(txLegenda.Text, udtIlu.hdlPic, udtIlu.atualPic)
    End Sub
    Private Sub chkChgs()
        ' Returns at once when neither the text nor the legend has changed, so callers can call
        ' this before every move at no cost.
        If Not ynTextChg And Not ynLegChg Then Exit Sub
        '________________________________
        udt.yn = ynFileLenMax(udtIlu.path & "bdIluRtfs", rtfDoc)
        If udt.yn Then
            msgBox_Max2Gb()
            ' When the store is full nothing is saved; the view returns to tip 1. stopCmd is
            ' cleared around getTip so a caller that already set it can still reload, then
            ' restored for that caller.
            udtIlu.atualTip = 1
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            getTip()
            stopCmd = ynStopCmd
        Else
            ' Only one text action runs, in priority order: a new tip, else a new title, else an
            ' update of the current record.
            If ynAddTip Then
                addTip()
            Else
                If ynAddTit Then
                    addTit()
                Else
                    If ynTextChg Then atualizar()
                End If
            End If
            '____________________________
            If ynAddPic Then
                add_Pic()
            Else
                If ynLegChg Then atualizarPic()
            End If
            '____________________________
            falseAllFlagsPic()
            ' Flags are cleared only after the writes, so a later call does not save the same
            ' change twice.
            putAllFlagsFalse()
        End If
    End Sub
    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub
    Private Sub falseAllFlagsPic()
        ynAddPic = False
        ynLegChg = False
    End Sub
    Private Sub clearPics()
        txLegenda.Text = Nothing
        picIlus.Image = Nothing
    End Sub
#End Region

#Region "NEW Ilu"
    ''' <summary>
    ''' Prepares an empty picture slot after the current title's pictures, for example showing "4"
    ''' and "de 4" when the title has 3; nothing is written until chkChgs runs with ynAddPic set.
    ''' </summary>
    Private Sub newPicClik()
        'aqui para add alguma coisa nova
        ynAddPic = True
        clearPics()
        dataLegenda.Text = Date.Now
        numPic.Text = udtIlu.numPicsInTit + 1
        eTotalPics.Text = "de " & udtIlu.numPicsInTit + 1
        txLegenda.Focus()
    End Sub
    ''' <summary>
    ''' Prepares an empty tip with one title and one picture, stamped with the current date in both
    ''' the record and legend fields.
    ''' </summary>
    Private Sub newTipClik()
        ynAddTip = True
        mMDIParent.dataRec.Text = Date.Now
        dataLegenda.Text = mMDIParent.dataRec.Text
        myDataRecIlu = mMDIParent.dataRec.Text
        '_______________________________________________________________________
        clearDocs()
        clearPics()
        TextTip.Text = Nothing
        ' Tips are numbered 1 to totTips, so the new one shows totTips + 1, while recNumber counts
        ' all titles, so with 7 titles it shows 8.
        numTip.Text = udtIlu.totTips + 1
        totTips.Text = "de " & udtIlu.totTips + 1

        numTitInTits.Text = 1
        totTits.Text = "de " & 1

        numPic.Text = 1
        eTotalPics.Text = "de " & 1

        udtIlu.totalTitsInTip = 1
        udtIlu.numPicsInTit = 1
        recNumber.Text = udtIlu.totTits + 1
        TextTip.Focus()
    End Sub
    Private Sub newTitClik()
        ' Sets up the next title of the current tip, for example "3" and "de 3" when the tip has 2
        ' titles, keeping the tip text on screen.
        ynAddTit = True

        clearDocs()
        clearPics()
        mMDIParent.dataRec.Text = Date.Now
        dataLegenda.Text = mMDIParent.dataRec.Text
        myDataRecIlu = mMDIParent.dataRec.Text
        '____________________________________________
        numTitInTits.Text = udtIlu.totalTitsInTip + 1
        totTits.Text = "de " & udtIlu.totalTitsInTip + 1

        numPic.Text = 1
        eTotalPics.Text = "de " & 1

        ' The new title starts with one picture slot.
        udtIlu.numPicsInTit = 1
        recNumber.Text = udtIlu.totTits + 1
        TextTit.Focus()
    End Sub

    Private Sub newPic_Click(sender As Object, e As EventArgs) Handles newPic.Click
        ' Ignored while another command is running; the current edits are saved before the new
        ' picture slot is opened.
        If stopCmd Then Exit Sub
        '__________________________________
        stopCmd = True
        chkChgs()
        newPicClik()
        stopCmd = False
    End Sub
    Private Sub newTip_Click(sender As Object, e As EventArgs) Handles newTip.Click
        If stopCmd Then Exit Sub
        '__________________________________
        stopCmd = True
        chkChgs()
        '________________
        stopCmd = False
        ' Without a licence from the login, no more than 10 titles can be stored; with totTits at
        ' 10 the message is shown and no new tip is set up.
        If Not udtLic.ylicenca_FromLogin And udtIlu.totTits >= 10 Then
            msgBox10Maximo()
        Else
            newTipClik()
        End If
    End Sub
    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click
        If stopCmd Then Exit Sub
        '__________________________________
        stopCmd = True
        chkChgs()
        '___________________
        stopCmd = False
        ' The same 10-title limit applies to new titles as to new tips.
        If Not udtLic.ylicenca_FromLogin And udtIlu.totTits >= 10 Then
            msgBox10Maximo()
        Else
            '_________________
            newTitClik()
        End If
    End Sub
#End Region

#Region "DEL TEXT"
    ''' <summary>
    ''' Only clears the editors after confirmation; the stored record is unchanged until a later
    ''' chkChgs saves the empty text.
    ''' </summary>
    Private Sub delTip_Click(sender As Object, e As EventArgs) Handles delTip.Click

        '_____________________________________________
        If msgBox_DelTexto() = vbNo Then Exit Sub
        '_____________________________________________
        clearDocs()
        TextTip.Text = Nothing
    End Sub

    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click
        '_____________________________________________
        If msgBox_DelTexto() = vbNo Then Exit Sub
        '_____________________________________________
        clearDocs()
    End Sub
    ''' <summary>
    ''' Empties the title and RTF editors and resets the ruler, indents and tabs, so a new record
    ''' does not inherit the previous one's layout; the colours come back from My.Settings.
    ''' </summary>
    Private Sub clearDocs()
        ' Raised around the reset so that code checking yStopCBOs skips its work while the editor
        ' is emptied.
        yStopCBOs = True
        TextTit.Text = Nothing
        rtfDoc.Rtf = Nothing
        rtfDoc.Select(0, 0)
        rulerDoc.LeftIndent = Nothing
        rulerDoc.LeftHangingIndent = Nothing
        rulerDoc.RightIndent = Nothing
        rtfDoc.SelectionIndent = Nothing
        rtfDoc.SelectionRightIndent = Nothing
        rtfDoc.SelectionHangingIndent = Nothing
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
        rtfDoc.BackColor = My.Settings.rtfIlu_BackColor
        rtfDoc.ForeColor = My.Settings.rtfIlu_ForeColor
        yStopCBOs = False
    End Sub
    ''' <summary>
    ''' Searches the store for the text in txProcurar in the field chosen in cboSch, moving forward
    ''' or back by yForward, and shows the hit.
    ''' </summary>
    Private Sub searchAny()
        If stopCmd Then Exit Sub
        stopCmd = True
        If txProcurar.Text <> Nothing Then
            ' An empty search box does nothing beyond clearing the flags at the end.
            addCobs(txProcurar, udt.strSearch)
            indexSch = cboSch.SelectedIndex
            ' Pending edits are saved first so the search runs over stored data.
            chkChgs()
            '______________________________
            If udtIlu.totTits >= 3 Then
                startTimeSearching()
                ynSearchingPic = True
                yStopCBOs = True
                Cursor.Current = Cursors.WaitCursor
                ' Moves the current tip, title and picture to the hit and fills in their fields;
                ' the return is the hit position, below 0 when nothing was found.
                posFind = doIlu.searchFirstPos(udt.strSearch, yForward, udtIlu.atualTip, udtIlu.atualTit, udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.totTips, udtIlu.totTits, udtIlu.firstTit, udtIlu.lastTit, udtIlu.nextTit, udtIlu.backTit, TextTip.Text, TextTit.Text, rtfDoc.Rtf, udtIlu.totalTitsInTip, udtIlu.lenRtf, indexSch, mMDIParent.dataRec.Text, udtIlu.numTitInTits, udtIlu.FirstPic, udtIlu.LastPic, udtIlu.numPicsInTit, udtIlu.hdlPic, udtIlu.atualPic, recNumber.Text, stopCmd)
                Cursor.Current = Cursors.Default
                If posFind >= 0 Then
                    myDataRecIlu = mMDIParent.dataRec.Text
                    ' Errors raised while selecting the hit are ignored, so the picture and labels
                    ' below are still loaded.
                    Try
                        If posFind >= 0 Then
                            Select Case indexSch
                                Case 0
                                    'tip
                                    TextTip.Select(posFind - 1, udt.strSearch.Length)
                                    TextTip.Focus()
                                Case 1
                                    'Tit
                                    TextTit.Select(posFind - 1, udt.strSearch.Length)
                                    TextTit.Focus()
                                Case 2
                                    'rtf
                                    posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                                    rtfDoc.Select(posFind, udt.strSearch.Length)
                                    rtfDoc.Focus()

                                Case 3
                                    'data
                                    mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                                    mMDIParent.dataRec.Focus()
                                Case 4
                                    'rec
                                    recNumber.Select(posFind - 1, udt.strSearch.Length)
                                    recNumber.Focus()
                            End Select
                        End If
                    Catch ex As Exception
                    End Try
                    ' Loading the picture also highlights a hit in the legend or its date, cases 5
                    ' and 6, which this Select leaves out.
                    getPic()
                    getLabelsTip()
                    getLabelsTit()
                End If
                ' The search time and result are reported whether or not a hit was found.
                timeSearching(posFind, totTime)
            End If
            putAllFlagsFalse()
        End If
        '________________________________________________________________________________________
        yStopCBOs = False
        stopCmd = False
    End Sub
#End Region

#Region "SORT TEXT CMNDs"
    ''' <summary>
    ''' Saves edits, sorts the tips in the store and reloads the first tip with fresh lists.
    ''' </summary>
    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles sortTips.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doIlu.sortTips(udtIlu.hdlTip, udtIlu.totTips, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
        cboFirstListTips()
        cboFirstListTits()
    End Sub
    Private Sub sortTits_Click(sender As Object, e As EventArgs) Handles sortTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' Sorts only the titles of the current tip, starting from its first title.
        doIlu.sortTits(udtIlu.hdlTit, udtIlu.totalTitsInTip, udtIlu.firstTit, stopCmd)
        Cursor.Current = Cursors.Default
        getTit()
        cboFirstListTips()
        cboFirstListTits()
    End Sub
#End Region

#Region "DESFRAG"
    ''' <summary>
    ''' Saves edits and then compacts the tip, title and RTF stores in the folder before reloading
    ''' the current tip.
    ''' </summary>
    Private Sub Desfragmentar_Click(sender As Object, e As EventArgs) Handles Desfragmentar.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doIlu.totalTipsDefrag(udtIlu.path, udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.totTips, udtIlu.totTits, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
    End Sub
#End Region

#Region "PIC EDITOR"
    Private Sub picIlus_Click(sender As Object, e As EventArgs) Handles picIlus.Click, contxAmpliarPic.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        ' The picture editor opened by the main window reads the file path from pathAtualPic, so
        ' it is set before the editor opens.
        pathAtualPic = udtIlu.path & udtIlu.atualPic & ".jpg"
        mMDIParent.myPicEditor()
        stopCmd = False
    End Sub
#End Region

#Region "STEP TITS"
    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click
        ' Each step first saves pending edits, then moves along the title links; at either end it
        ' stays put.
        chkChgs()
        If udtIlu.atualTit = udtIlu.firstTit Then Exit Sub
        udtIlu.atualTit = udtIlu.firstTit
        getTit()
    End Sub
    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click
        chkChgs()
        If udtIlu.atualTit = udtIlu.firstTit Then Exit Sub
        udtIlu.atualTit = udtIlu.backTit
        getTit()
    End Sub
    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click
        chkChgs()
        If udtIlu.atualTit = udtIlu.lastTit Then Exit Sub
        udtIlu.atualTit = udtIlu.nextTit
        getTit()
    End Sub
    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click
        chkChgs()
        If udtIlu.atualTit = udtIlu.lastTit Then Exit Sub
        udtIlu.atualTit = udtIlu.lastTit
        getTit()
    End Sub

#End Region

#Region "STEP SEARH BUTTONS"
    Private Sub atrasSch_Click(sender As Object, e As EventArgs) Handles atrasSch.Click
        yForward = False
        searchAny()
    End Sub
    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub
#End Region

#Region "STEP TIP"
    ''' <summary>
    ''' Tips are numbered 1 to totTips, so stepping is plain arithmetic on atualTip, unlike titles
    ''' and pictures, which follow the stored links.
    ''' </summary>
    Private Sub firstTip_Click(sender As Object, e As EventArgs) Handles firstTip.Click
        chkChgs()
        If udtIlu.atualTip = 1 Then Exit Sub
        udtIlu.atualTip = 1
        getTip()
    End Sub
    Private Sub previousTip_Click(sender As Object, e As EventArgs) Handles previousTip.Click
        chkChgs()
        If udtIlu.atualTip = 1 Then Exit Sub
        udtIlu.atualTip -= 1
        getTip()
    End Sub
    Private Sub nextTip_Click(sender As Object, e As EventArgs) Handles nextTip.Click
        chkChgs()
        If udtIlu.atualTip = udtIlu.totTips Then Exit Sub
        udtIlu.atualTip += 1
        getTip()
    End Sub
    Private Sub lastTip_Click(sender As Object, e As EventArgs) Handles lastTip.Click
        chkChgs()
        If udtIlu.atualTip = udtIlu.totTips Then Exit Sub
        udtIlu.atualTip = udtIlu.totTips
        getTip()
    End Sub
#End Region

#Region "STEP PIC"
    Private Sub firstPic_Click(sender As Object, e As EventArgs) Handles firstPic.Click
        chkChgs()
        If udtIlu.atualPic = udtIlu.FirstPic Then Exit Sub
        udtIlu.atualPic = udtIlu.FirstPic
        getPic()
    End Sub
    Private Sub previousPic_Click(sender As Object, e As EventArgs) Handles previousPic.Click
        chkChgs()
        ' Stepping back stops when the back link points to the current picture.
        If udtIlu.atualPic = udtIlu.BackPic Then Exit Sub
        udtIlu.atualPic = udtIlu.BackPic
        getPic()
    End Sub
    Private Sub nextPic_Click(sender As Object, e As EventArgs) Handles nextPic.Click
        chkChgs()
        If udtIlu.atualPic = udtIlu.NextPic Then Exit Sub
        udtIlu.atualPic = udtIlu.NextPic
        getPic()
    End Sub
    Private Sub lastPic_Click(sender As Object, e As EventArgs) Handles lastPic.Click
        chkChgs()
        If udtIlu.atualPic = udtIlu.LastPic Then Exit Sub
        udtIlu.atualPic = udtIlu.LastPic
        getPic()
    End Sub
#End Region

#Region "delPic"
    Private Sub delPic_Click(sender As Object, e As EventArgs) Handles delPic.Click, contxDelPic.Click
        ' Pictures cannot be deleted while a new tip or title is being entered, and only when an
        ' image is shown; the file for the current picture number is removed after confirmation.
        If ynAddTip Or ynAddTit Then Exit Sub
        If Not picIlus.Image Is Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
            Kill_Image(udtIlu.path & udtIlu.atualPic & ".jpg", picIlus)
        End If
    End Sub
#End Region

#End Region

#Region "MY Drop Down MENIU"
    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        ' The chosen filter index is passed on with the file path so it is opened with the
        ' matching type.
        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        openFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub
    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        dialogPrint(rtfDoc)
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click
        pageSetup(rtfDoc)
    End Sub
    Private Sub salvarComprimindo_Click(sender As Object, e As EventArgs) Handles salvarComprimindo.Click
        ' The RTF selection is copied into the shared rtfTmp control, which the save dialog writes
        ' as RTF, text or compressed file.
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
    End Sub
    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) Handles abrirDataBase.Click
        ' Edits are saved before switching folders; a cancelled folder dialog leaves the current
        ' collection open.
        chkChgs()
        gsFindText = pathPasta(udtIlu.path)
        If gsFindText = Nothing Then Exit Sub
        closeIlu()
        udtIlu.path = gsFindText
        ' The new folder is stored in the settings and the collection is reloaded from it.
        My.Settings.locOutraPastaIlu = udtIlu.path
        cxLogin.load_Ilus()
        iniLoadllus()
    End Sub
    Private Sub bEditarDocs_Click(sender As Object, e As EventArgs) Handles bEditarDocs.Click
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        mMDIParent.myPrevio()
    End Sub
#End Region

#Region "EDIT"
    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        If TextTip.Focused Then
            TextTip.SelectAll()
        ElseIf TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf txLegenda.Focused Then
            txLegenda.SelectAll()
        ElseIf rtfDoc.Focused Then
            ' Code that checks yStopCBOs skips its work while the document selection or text is
            ' changed here.
            yStopCBOs = True
            rtfDoc.SelectAll()
            yStopCBOs = False
        End If
    End Sub
    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then TextTit.Cut()
        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then TextTip.Cut()
        ElseIf txLegenda.Focused Then
            If txLegenda.SelectionLength > 0 Then txLegenda.Cut()
        ElseIf rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Cut()
            yStopCBOs = False
        End If
    End Sub
    ''' <summary>
    ''' Only a non-empty selection is copied; the RTF editor copies as RTF so formatting is kept.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then copyText(TextTit)
        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then copyText(TextTip)
        ElseIf txLegenda.Focused Then
            If txLegenda.SelectionLength > 0 Then copyText(txLegenda)
        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)
        End If
    End Sub
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        If TextTip.Focused Then
            TextTip.Paste()
        ElseIf TextTit.Focused Then
            TextTit.Paste()
        ElseIf txLegenda.Focused Then
            txLegenda.Paste()
        ElseIf rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Paste()
            yStopCBOs = False
        End If
    End Sub
    ''' <summary>
    ''' The paste runs under stopCmd so another command cannot start while the image is written to
    ''' disk.
    ''' </summary>
    Private Sub btnPastPic_Click(sender As Object, e As EventArgs) Handles btnPastPic.Click, contxPastPic.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        colarPic()
        stopCmd = False
    End Sub
    Private Sub colarPic()
        ' Edits are saved first, and replacing a shown image needs confirmation.
        chkChgs()
        If Not picIlus.Image Is Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
        End If
        Try
            If Clipboard.ContainsImage() Then
                ' The clipboard image is shown and saved as the current picture's JPEG file; any
                ' error in this step, such as an image that is too large, shows the big-image
                ' message.
                picIlus.Image = My.Computer.Clipboard.GetImage()
                colarPics(udtIlu.path & udtIlu.atualPic & ".jpg", picIlus)
                txLegenda.Focus()
            End If
        Catch ex As Exception
            msgBox_BigImagem()
        End Try
    End Sub
    Private Sub contxCopyPic_Click(sender As Object, e As EventArgs) Handles contxCopyPic.Click
        If Not picIlus.Image Is Nothing Then My.Computer.Clipboard.SetImage(picIlus.Image)
    End Sub
    Private Sub contxSavePic_Click(sender As Object, e As EventArgs) Handles contxSavePic.Click
        ' Saving is refused while a new tip or title is being entered or when no image is shown.
        If ynAddTip Or ynAddTit Or picIlus.Image Is Nothing Then Exit Sub
        savePic(picIlus)
    End Sub
#End Region
End Class
