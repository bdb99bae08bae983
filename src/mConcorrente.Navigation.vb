' Carries out the record navigation, search, picture and clearing commands of a form whose records
' are grouped as tips, each holding tits, with the tip combo listing them in pages of 40. The
' fields are shared state across the handlers: stopCmd is a re-entry guard, yStopCBOs makes the
' cboTips selection handler ignore changes made by code, and every edit handler sets ynTextChg.
' chkChgs is called before a move, and then udtCon.atualTip or udtCon.atualTit is changed and
' getTip or getTit reloads the screen. searchAny passes the direction, position, every field's
' contents and the udtCon handles to doCon.searchFirstPos. It then brings the matching control's
' tab forward and selects the match there.
Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

#Region "public Sub SearchAny()"
    Private Sub searchAny()
        ' stopCmd is set for the whole search, and each exit path below sets it back to False so
        ' the next command can run.
        If stopCmd Then Exit Sub
        stopCmd = True
        ' An empty search box ends the call with no search, and both guards are released.
        If txProcurar.Text = Nothing Then
            stopCmd = False
            yStopCBOs = False
            Exit Sub
        End If
        ' From here on, udt.strSearch is the text searched for, and its length is the width of
        ' every selection made below.
        addCobs(txProcurar, udt.strSearch)
        ' indexSch, taken from cboSch, chooses both the field searched and the control that gets
        ' the selection in the two Select Case blocks.
        indexSch = cboSch.SelectedIndex
        chkChgs()

        ' When there are fewer than 3 tits no search is made, and the flags are reset as on the
        ' other exits.
        If udtCon.totTits < 3 Then
            stopCmd = False
            putAllFlagsFalse()
            yStopCBOs = False
            Exit Sub
        End If

        ' This call pairs with timeSearching near the end, which receives the final posFind.
        startTimeSearching()
        ' While yStopCBOs is True, cboTips_SelectedIndexChanged returns at once, so combo changes
        ' made during the search load nothing.
        yStopCBOs = True
        Cursor.Current = Cursors.WaitCursor

        ' A negative result means no match. Otherwise the text-box cases below treat posFind as a
        ' 1-based character position. stopCmd is passed in as well, so the search receives the
        ' guard that is currently set.
        posFind = doCon.searchFirstPos(udt.strSearch, yForward, udtCon.atualTip, udtCon.atualTit, udtCon.totTips, udtCon.totTits, udtCon.FirstTit, udtCon.LastTit, udtCon.NextTit, udtCon.BackTit, TextTip.Text, TextTit.Text, udtCon.totalTitsInTip, udtCon.numTitInTits, indexSch, mMDIParent.dataRec.Text, rtfDoc.Rtf, udtCon.lenRtf0, Rtf6.Rtf, udtCon.lenRtf6, Rtf48.Rtf, udtCon.lenRtf48, t0Subsidia.Text, t0SubsidiariaDeQuem.Text, t0EmpresaPubPrivada.Text, t0Mail.Text, t0Movel.Text, t0Comercial.Text, t0Site.Text, t0nbrEmpresas.Text, t0nbrServosEscala.Text, t0DataPerfil.Text, t1nbrEmpregaSubsidiarias.Text, t1nbrSubsidiarias.Text, t2FaturacaoAno.Text, t2LucroAno.Text, t2DataFimAnoFiscal.Value, udtCon.numPic, recNumber.Text, udtCon.hdlTip, udtCon.hdlTit, udtCon.hdlRtf0, udtCon.hdlRtf6, udtCon.hdlRtf48, stopCmd)

        Cursor.Current = Cursors.Default

        ' With no match, the rich texts and picture are not reloaded and no selection is made.
        If posFind < 0 Then
            stopCmd = False
            putAllFlagsFalse()
            yStopCBOs = False
            Exit Sub
        End If
        ' These calls run before the selection below, so the Find calls in cases 11, 12 and 15
        ' search whatever these calls leave in the boxes.
        getRtfs()
        getOnePic()
        myDataRecCon = mMDIParent.dataRec.Text

        ' Any exception raised while selecting is swallowed, so the labels, the timing and the
        ' flag reset below still run.
        Try
            If posFind >= 0 Then
                ' The first Select brings the right tab forward. Cases 2–10 and 17 go to tab 0, 12
                ' to tab 12, 11 to tab 11, and 13–15 and 18–20 to tab 1. Cases 0, 1, 16 and 21
                ' leave the tab as it is.
                Select Case indexSch
                    Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 17
                        If tabConc.SelectedIndex <> 0 Then tabConc.SelectedIndex = 0
                    Case 12
                        If tabConc.SelectedIndex <> 12 Then tabConc.SelectedIndex = 12
                    Case 11
                        If tabConc.SelectedIndex <> 11 Then tabConc.SelectedIndex = 11
                    Case 13, 14, 15
                        If tabConc.SelectedIndex <> 1 Then tabConc.SelectedIndex = 1
                    Case 18, 19, 20
                        If tabConc.SelectedIndex <> 1 Then tabConc.SelectedIndex = 1
                End Select
                Select Case indexSch
                    Case 0
                        ' The text boxes use posFind - 1 as their 0-based start. For example,
                        ' posFind 5 with "abc" selects the fifth to the seventh characters.
                        TextTip.Select(posFind - 1, udt.strSearch.Length)
                        TextTip.Focus()
                    Case 1
                        TextTit.Select(posFind - 1, udt.strSearch.Length)
                        TextTit.Focus()
                    Case 2
                        t0nbrEmpresas.Select(posFind - 1, udt.strSearch.Length)
                        t0nbrEmpresas.Focus()
                    Case 3
                        t0nbrServosEscala.Select(posFind - 1, udt.strSearch.Length)
                        t0nbrServosEscala.Focus()
                    Case 4
                        t0Subsidia.Select(posFind - 1, udt.strSearch.Length)
                        t0Subsidia.Focus()
                    Case 5
                        t0SubsidiariaDeQuem.Select(posFind - 1, udt.strSearch.Length)
                        t0SubsidiariaDeQuem.Focus()
                    Case 6
                        t0EmpresaPubPrivada.Select(posFind - 1, udt.strSearch.Length)
                        t0EmpresaPubPrivada.Focus()
                    Case 7
                        t0Movel.Select(posFind - 1, udt.strSearch.Length)
                        t0Movel.Focus()
                    Case 8
                        t0Comercial.Select(posFind - 1, udt.strSearch.Length)
                        t0Comercial.Focus()
                    Case 9
                        t0Mail.Select(posFind - 1, udt.strSearch.Length)
                        t0Mail.Focus()
                    Case 10
                        t0Site.Select(posFind - 1, udt.strSearch.Length)
                        t0Site.Focus()
                    Case 11
                        ' The rich text boxes instead take their position from RichTextBox.Find,
                        ' starting at 0. Find is 0-based, so it is used with no - 1. It returns
                        ' the first occurrence from the start of the box, or -1, and that value
                        ' replaces posFind for timeSearching.
                        posFind = Rtf48.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                        Rtf48.Select(posFind, udt.strSearch.Length)
                        Rtf48.Focus()
                    Case 12
                        posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                        rtfDoc.Select(posFind, udt.strSearch.Length)
                        rtfDoc.Focus()
                    Case 13
                        t1nbrSubsidiarias.Select(posFind - 1, udt.strSearch.Length)
                        t1nbrSubsidiarias.Focus()
                    Case 14
                        t1nbrEmpregaSubsidiarias.Select(posFind - 1, udt.strSearch.Length)
                        t1nbrEmpregaSubsidiarias.Focus()
                    Case 15
                        posFind = Rtf6.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                        Rtf6.Select(posFind, udt.strSearch.Length)
                        Rtf6.Focus()
                    Case 16
                        mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                        mMDIParent.dataRec.Focus()
                    Case 17
                        t0DataPerfil.Select(posFind - 1, udt.strSearch.Length)
                        t0DataPerfil.Focus()
                    Case 18
                        ' A DateTimePicker has no text selection, so this case only gives the
                        ' control focus.
                        t2DataFimAnoFiscal.Select()
                        t2DataFimAnoFiscal.Focus()
                    Case 19
                        t2FaturacaoAno.Select(posFind - 1, udt.strSearch.Length)
                        t2FaturacaoAno.Focus()
                    Case 20
                        t2LucroAno.Select(posFind - 1, udt.strSearch.Length)
                        t2LucroAno.Focus()
                    Case 21
                        recNumber.Select(posFind - 1, udt.strSearch.Length)
                        recNumber.Focus()
                End Select
            End If
        Catch ex As Exception
        End Try

        ' The labels are refreshed after every search that reaches this point, whichever control
        ' was selected.
        getLabelsTip()
        getLabelsTit()

        timeSearching(posFind, totTime)

        ' The guards are released last, after the timing is recorded.
        stopCmd = False
        putAllFlagsFalse()
        yStopCBOs = False

    End Sub
#End Region

    ''' <summary>
    ''' pathPasta starts from the current folder. An empty result leaves the open database as it is.
    ''' closeCon runs before udtCon.path is replaced, and then the new path is saved to settings,
    ''' loaded and displayed.
    ''' </summary>
    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) Handles abrirDataBase.Click

        chkChgs()

        gsFindText = pathPasta(udtCon.path)
        If gsFindText = Nothing Then Exit Sub
        closeCon()
        udtCon.path = gsFindText
        My.Settings.locOutraPastaCon = udtCon.path
        cxLogin.load_Con()
        iniLoadDoc()

    End Sub

    ''' <summary>
    ''' TextTip is not cleared here, and delTip clears it separately. The two date fields get the
    ''' current date rather than an empty value.
    ''' </summary>
    Private Sub clearTexts()
        picCon.Image = Nothing
        TextTit.Text = Nothing
        t0Subsidia.Text = Nothing
        t0SubsidiariaDeQuem.Text = Nothing
        t0EmpresaPubPrivada.Text = Nothing
        t0Mail.Text = Nothing
        t0Movel.Text = Nothing
        t0Comercial.Text = Nothing
        t0Site.Text = Nothing
        t0nbrEmpresas.Text = Nothing
        t0nbrServosEscala.Text = Nothing
        t0DataPerfil.Text = Date.Now
        t1nbrEmpregaSubsidiarias.Text = Nothing
        t1nbrSubsidiarias.Text = Nothing
        t2FaturacaoAno.Text = Nothing
        t2LucroAno.Text = Nothing
        t2DataFimAnoFiscal.Value = Date.Now
    End Sub

    ''' <summary>
    ''' The caret is first put at position 0 so that the Selection* indent and tab settings apply
    ''' there. The ruler and rtfDoc are both zeroed so that they match.
    ''' </summary>
    Private Sub clearRulers()
        rtfDoc.Select(0, 0)
        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0
        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
    End Sub

    ''' <summary>
    ''' clearRtfs calls clearTexts itself, and it brackets all the clearing with yStopCBOs. The
    ''' colours from settings are set again after rtfDoc is emptied.
    ''' </summary>
    Private Sub clearRtfs()

        yStopCBOs = True
        clearTexts()
        rtfDoc.Rtf = Nothing
        clearRulers()
        rtfDoc.BackColor = My.Settings.rtfCon_BackColor
        rtfDoc.ForeColor = My.Settings.rtfCon_ForeColor
        Rtf1.Rtf = Nothing
        Rtf2.Rtf = Nothing
        Rtf3.Rtf = Nothing
        Rtf4.Rtf = Nothing
        Rtf5.Rtf = Nothing
        Rtf6.Rtf = Nothing
        Rtf7.Rtf = Nothing
        Rtf8.Rtf = Nothing
        Rtf9.Rtf = Nothing
        Rtf10.Rtf = Nothing
        Rtf11.Rtf = Nothing
        Rtf12.Rtf = Nothing
        Rtf13.Rtf = Nothing
        Rtf14.Rtf = Nothing
        Rtf15.Rtf = Nothing
        Rtf16.Rtf = Nothing
        Rtf17.Rtf = Nothing
        Rtf18.Rtf = Nothing
        Rtf19.Rtf = Nothing
        Rtf20.Rtf = Nothing
        Rtf21.Rtf = Nothing
        Rtf22.Rtf = Nothing
        Rtf23.Rtf = Nothing
        Rtf24.Rtf = Nothing
        Rtf25.Rtf = Nothing
        Rtf26.Rtf = Nothing
        Rtf27.Rtf = Nothing
        Rtf28.Rtf = Nothing
        Rtf29.Rtf = Nothing
        Rtf30.Rtf = Nothing
        Rtf31.Rtf = Nothing
        Rtf32.Rtf = Nothing
        Rtf33.Rtf = Nothing
        Rtf34.Rtf = Nothing
        Rtf35.Rtf = Nothing
        Rtf36.Rtf = Nothing
        Rtf37.Rtf = Nothing
        Rtf38.Rtf = Nothing
        Rtf39.Rtf = Nothing
        Rtf40.Rtf = Nothing
        Rtf41.Rtf = Nothing
        Rtf42.Rtf = Nothing
        Rtf43.Rtf = Nothing
        Rtf44.Rtf = Nothing
        Rtf45.Rtf = Nothing
        Rtf46.Rtf = Nothing
        Rtf47.Rtf = Nothing
        Rtf48.Rtf = Nothing
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' None of these edit handlers checks yStopCBOs or stopCmd, so text changed by code, such as in
    ''' clearRtfs, also sets ynTextChg.
    ''' </summary>
    Private Sub Rtf1_TextChanged(sender As Object, e As EventArgs) Handles Rtf1.TextChanged, Rtf2.TextChanged, Rtf3.TextChanged,
        Rtf4.TextChanged, Rtf5.TextChanged, Rtf6.TextChanged, Rtf7.TextChanged, Rtf8.TextChanged, Rtf9.TextChanged, Rtf10.TextChanged,
        Rtf11.TextChanged, Rtf12.TextChanged, Rtf13.TextChanged, Rtf14.TextChanged, Rtf15.TextChanged, Rtf16.TextChanged,
        Rtf17.TextChanged, Rtf18.TextChanged, Rtf19.TextChanged, Rtf20.TextChanged,
        Rtf21.TextChanged, Rtf22.TextChanged, Rtf23.TextChanged

        ynTextChg = True

    End Sub

    Private Sub Rtf24_TextChanged(sender As Object, e As EventArgs) Handles Rtf24.TextChanged, Rtf25.TextChanged, Rtf26.TextChanged,
        Rtf27.TextChanged, Rtf28.TextChanged, Rtf29.TextChanged, Rtf30.TextChanged, Rtf31.TextChanged, Rtf32.TextChanged, Rtf33.TextChanged,
        Rtf34.TextChanged, Rtf35.TextChanged, Rtf36.TextChanged, Rtf37.TextChanged, Rtf38.TextChanged, Rtf39.TextChanged,
        Rtf40.TextChanged, Rtf41.TextChanged, Rtf42.TextChanged, Rtf43.TextChanged,
        Rtf44.TextChanged, Rtf45.TextChanged, Rtf46.TextChanged, Rtf47.TextChanged, Rtf48.TextChanged

        ynTextChg = True

    End Sub

    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles rtfDoc.TextChanged

        ynTextChg = True

    End Sub

    Private Sub TextTip_TextChanged(sender As Object, e As EventArgs) Handles TextTip.TextChanged, TextTit.TextChanged

        ynTextChg = True

    End Sub

    Private Sub t0Subsidia_TextChanged(sender As Object, e As EventArgs) Handles t0Site.TextChanged, t0Mail.TextChanged, t0Movel.TextChanged,
        t0Comercial.TextChanged, t0EmpresaPubPrivada.TextChanged, t0SubsidiariaDeQuem.TextChanged, t0Subsidia.TextChanged, t0nbrEmpresas.TextChanged,
        t0nbrServosEscala.TextChanged, t0DataPerfil.TextChanged, t1nbrEmpregaSubsidiarias.TextChanged, t1nbrSubsidiarias.TextChanged,
        t2FaturacaoAno.TextChanged, t2LucroAno.TextChanged

        ynTextChg = True

    End Sub

    Private Sub t2DataFimAnoFiscal_ValueChanged(sender As Object, e As EventArgs) Handles t2DataFimAnoFiscal.ValueChanged

        ynTextChg = True

    End Sub

    ''' <summary>
    ''' Clipboard failures are swallowed, and nothing is shown to the user.
    ''' </summary>
    Private Sub contxCopyPic_Click(sender As Object, e As EventArgs) Handles contxCopyPic.Click

        Try
            If Not picCon.Image Is Nothing Then My.Computer.Clipboard.SetImage(picCon.Image)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This runs from both the menu and a click on the picture. The path joins the folder and the
    ''' picture number directly, so path P and numPic 12 give P12.jpg. pathAtualPic is set before
    ''' myPicEditor is called.
    ''' </summary>
    Private Sub contxAmpliarPic_Click(sender As Object, e As EventArgs) Handles contxAmpliarPic.Click, picCon.Click

        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()

        Try
            pathAtualPic = udtCon.path & udtCon.numPic & ".jpg"
            mMDIParent.myPicEditor()
        Catch ex As Exception
        End Try

        stopCmd = False


    End Sub

    Private Sub contxSavePic_Click(sender As Object, e As EventArgs) Handles contxSavePic.Click

        ' Saving does nothing while ynAddTip or ynAddTit is set, or when there is no image.
        If ynAddTip Or ynAddTit Then Exit Sub
        If picCon.Image Is Nothing Then Exit Sub
        SavePic(picCon)

    End Sub

    Private Sub contxInsertPic_Click(sender As Object, e As EventArgs) Handles contxInsertPic.Click

        chkChgs()

        Try
            ' The user is asked to confirm before an existing image is replaced, and answering No
            ' keeps it. Errors from the insert are swallowed.
            If Not picCon.Image Is Nothing Then If msgBox_DelImagens() = DialogResult.No Then Exit Sub
            inserirPic(udtCon.path & udtCon.numPic & ".jpg", picCon)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub contxDelPic_Click(sender As Object, e As EventArgs) Handles contxDelPic.Click

        ' An image is deleted only when one is shown and the user confirms, and never while a tip
        ' or tit is being added.
        If ynAddTip Or ynAddTit Then Exit Sub
        If Not picCon.Image Is Nothing Then
            If msgBox_DelImagens() = DialogResult.No Then Exit Sub
            Kill_Image(udtCon.path & udtCon.numPic & ".jpg", picCon)
        End If

    End Sub

    Private Sub picCon_MouseHover(sender As Object, e As EventArgs) Handles picCon.MouseHover

        ToolTip1.SetToolTip(picCon, udtCon.path & udtCon.numPic & ".jpg")

    End Sub

    Private Sub Print_Img_Click(sender As Object, e As EventArgs) Handles Print_Img.Click

        ' The document is assigned before the checks, and stopCmd guards only the dialog and
        ' print.
        dlgPrintPic.Document = PrintImagens
        If picCon.Image Is Nothing Then Exit Sub
        If stopCmd Then Exit Sub
        stopCmd = True
        If dlgPrintPic.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                PrintImagens.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If
        stopCmd = False

    End Sub

    Private Sub PrintImagens_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        ' The image is drawn from the page's top-left corner, with no scaling set here.
        e.Graphics.DrawImage(picCon.Image, 0, 0)
    End Sub

    Private Sub bT0Site_Click(sender As Object, e As EventArgs) Handles bT0Site.Click

        site_to(t0Site.Text)

    End Sub

    Private Sub bT0Mail_Click(sender As Object, e As EventArgs) Handles bT0Mail.Click

        mail_to(t0Mail.Text)

    End Sub

    ''' <summary>
    ''' These four tit buttons depend on FirstTit, BackTit, NextTit and LastTit for the current tit.
    ''' Each one returns when already at the end it moves toward, so getTit is not called
    ''' needlessly.
    ''' </summary>
    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click

        chkChgs()
        If udtCon.atualTit = udtCon.FirstTit Then Exit Sub

        udtCon.atualTit = udtCon.FirstTit
        getTit()

    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click

        chkChgs()
        If udtCon.atualTit = udtCon.FirstTit Then Exit Sub

        udtCon.atualTit = udtCon.BackTit
        getTit()

    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click

        chkChgs()
        If udtCon.atualTit = udtCon.LastTit Then Exit Sub

        udtCon.atualTit = udtCon.NextTit
        getTit()

    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click

        chkChgs()
        If udtCon.atualTit = udtCon.LastTit Then Exit Sub

        udtCon.atualTit = udtCon.LastTit
        getTit()

    End Sub

    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click

        ' After confirmation, only the on-screen fields are cleared here. clearRtfs also runs
        ' clearTexts and ends with yStopCBOs False.
        If msgBox_DelTexto() = DialogResult.No Then Exit Sub
        yStopCBOs = True
        clearTexts()
        clearRtfs()
        yStopCBOs = False

    End Sub

    Private Sub delTip_Click(sender As Object, e As EventArgs) Handles delTip.Click

        ' This is the same as delTit, but it also empties TextTip, which clearTexts leaves
        ' untouched.
        If msgBox_DelTexto() = DialogResult.No Then Exit Sub
        yStopCBOs = True
        clearTexts()
        TextTip.Text = Nothing
        clearRtfs()
        yStopCBOs = False

    End Sub

    Private Sub atrasSch_Click(sender As Object, e As EventArgs) Handles atrasSch.Click

        ' The direction is set before searchAny, which passes yForward on to searchFirstPos.
        yForward = False
        searchAny()

    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click

        yForward = True
        searchAny()

    End Sub

    ''' <summary>
    ''' Tip numbers run from 1 to udtCon.totTips. The first and last buttons return without
    ''' reloading when already there.
    ''' </summary>
    Private Sub firstTip_Click(sender As Object, e As EventArgs) Handles firstTip.Click

        chkChgs()
        If udtCon.atualTip = 1 Then Exit Sub

        udtCon.atualTip = 1
        getTip()

    End Sub

    Private Sub previousTip_Click(sender As Object, e As EventArgs) Handles previousTip.Click

        chkChgs()
        If udtCon.atualTip = 1 Then Exit Sub

        ' previous and next change the number by one after the bound check, so it stays within 1
        ' to totTips.
        udtCon.atualTip -= 1
        getTip()

    End Sub

    Private Sub nextTip_Click(sender As Object, e As EventArgs) Handles nextTip.Click

        chkChgs()
        If udtCon.atualTip = udtCon.totTips Then Exit Sub

        udtCon.atualTip += 1
        getTip()

    End Sub

    Private Sub lastTip_Click(sender As Object, e As EventArgs) Handles lastTip.Click

        chkChgs()
        If udtCon.atualTip = udtCon.totTips Then Exit Sub

        udtCon.atualTip = udtCon.totTips
        getTip()

    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click

        ' cxLogin.rtfTmp is emptied before myPrevio is called.
        cxLogin.rtfTmp.Rtf = Nothing
        mMDIParent.myPrevio()

    End Sub

    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click

        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        openFilterIndexInPrevio(index_filter, pathDoFile)

    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click

        dialogPrint(rtfDoc)

    End Sub

    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click

        pageSetup(rtfDoc)

    End Sub

#Region "public Sub cboFirstListTips"
    ''' <summary>
    ''' This loads the first page, tips 1 to at most 40, as items such as "7:: text".
    ''' firstTipVisInCbo counts the tips before the page, and totalTipsVisiveis is always that count
    ''' plus 40. With 25 tips, the combo gets 25 items.
    ''' </summary>
    Private Sub cboFirstListTips()

        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 40
        firstTipVisInCbo = 0
        atualTipCBO = 1

        For idxJ = 1 To 40
            If idxJ > udtCon.totTips Then Exit For
            udt.cboTit = doCon.displayTip(idxJ, udtCon.hdlTip)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next

        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False

    End Sub
#End Region

    ''' <summary>
    ''' This lists firstTipVisInCbo+1 up to totalTipsVisiveis, cut off at totTips. The old selected
    ''' index is kept when it still exists, and if it equals the new item count, the last item is
    ''' taken. When the list is shorter than that, no index is set.
    ''' </summary>
    Private Sub cboRefreshTips()

        yStopCBOs = True
        cboTips.Items.Clear()

        For idxJ = firstTipVisInCbo + 1 To totalTipsVisiveis
            If idxJ > udtCon.totTips Then Exit For
            udt.cboTit = doCon.displayTip(idxJ, udtCon.hdlTip)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next

        If cboTips.Items.Count = idxSeltTipCbo Then
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        ElseIf cboTips.Items.Count > idxSeltTipCbo Then
            cboTips.SelectedIndex = idxSeltTipCbo
        End If

        yStopCBOs = False

    End Sub

    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click

        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        ' With 40 tips or fewer there is only one page, so only the selection is reset.
        If udtCon.totTips < 41 Then
        Else
            ' This pages back by 40 and wraps to the last page when moving past the first. With 95
            ' tips at page 1–40, the bounds become -40 and 0, and the wrap gives 80 and 120, which
            ' lists 81–95. With exactly 80 tips, 80 mod 40 is 0, so the adjustment below steps
            ' back to 40 and 80, which lists 41–80.
            firstTipVisInCbo = totalTipsVisiveis - 80
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisInCbo = udtCon.totTips - udtCon.totTips Mod 40
                totalTipsVisiveis = firstTipVisInCbo + 40
                If firstTipVisInCbo = udtCon.totTips Then
                    totalTipsVisiveis -= 40
                    firstTipVisInCbo -= 40
                End If
            End If
            cboRefreshTips()
        End If
        ' After paging, the first entry is selected with the handler muted, so no tip is loaded
        ' until the user picks one.
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False

    End Sub

    Private Sub downTips_Click(sender As Object, e As EventArgs) Handles downTips.Click

        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtCon.totTips < 41 Then
        Else
            ' This pages forward by 40. With 95 tips on page 81–95, the new start of 120 is at
            ' least 95, so the page wraps to 1–40.
            firstTipVisInCbo = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisInCbo >= udtCon.totTips Then
                firstTipVisInCbo = 0
                totalTipsVisiveis = 40
            End If
            cboRefreshTips()
        End If
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False

    End Sub

    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged

        ' The handler is ignored while another command runs or while code changes the combo.
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        udt.SelectedIndex = cboTips.SelectedIndex
        stopCmd = True
        chkChgs()

        yStopCBOs = True
        ' The index is saved before chkChgs and set again after it, with yStopCBOs on so that the
        ' reset does not reenter this handler.
        cboTips.SelectedIndex = udt.SelectedIndex
        ' This turns the combo index into a tip number using the page's upper bound. For page
        ' 41–80, index 2 gives 2 + 1 + 80 - 40 = 43. For the partial page 81–95, whose bound is
        ' 120, index 0 gives 81.
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 40
        udtCon.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        ' stopCmd is released before getTip and cboFirstListTits, which load the chosen tip and
        ' its tit list.
        stopCmd = False
        getTip()
        cboFirstListTits()

    End Sub

End Class
