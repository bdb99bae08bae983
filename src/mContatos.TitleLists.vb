' Handles events for a contact form's rich-text document, its record picture, a search-and-replace
' panel and two paged combo lists (tips in pages of 40 and titles in pages of 50). Two shared
' flags coordinate the handlers: stopCmd stops a command from re-entering while it runs, and
' yStopCBOs makes the SelectedIndexChanged handlers ignore changes that the code itself makes to
' the lists. The search buttons call testarPalavraInteira first, which builds rtfFinds, and then
' run a search that keeps its position in lastFind between clicks. Choosing a tip reloads the
' title list through cboFirstListTits, and choosing a title reloads the tip when the combo's tip
' differs from udtFic.atualTip.
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Partial Public Class mContatos
    Inherits System.Windows.Forms.Form

#Region "rtfDoc Funções"

    Private Sub cboFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontName.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        ' The Focused check applies only changes the user makes in the combo, so the code can set
        ' the font name or size text without restyling the selection; a non-numeric size makes
        ' Convert.ToInt32 throw, and the empty Catch then leaves the font unchanged.
        If Not cboFontName.Focused Then Return
        Try
            rtfDoc.SelectionFont2 = New Font(cboFontName.Text, Convert.ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        ' Same rule as the font-name handler: only a user change with focus builds the new font
        ' from both combos.
        If Not cboFontSize.Focused Then Return
        Try
            rtfDoc.SelectionFont2 = New Font(cboFontName.Text, Convert.ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click
        ' WordWrapTrue and WordWrapFalse work as a radio pair: ynWrapDoc holds the choice, the two
        ' Checked states mirror it, and putsWrapDoc pushes it to the editor.
        ynWrapDoc = True
        WordWrapTrue.Checked = True
        WordWrapFalse.Checked = False
        putsWrapDoc()
    End Sub

    Private Sub putsWrapDoc()
        rtfDoc.WordWrap = ynWrapDoc
    End Sub

    Private Sub WordWrapFalse_Click(sender As Object, e As EventArgs) Handles WordWrapFalse.Click
        ynWrapDoc = False
        WordWrapTrue.Checked = False
        WordWrapFalse.Checked = True
        putsWrapDoc()
    End Sub

    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            ' The setting is overwritten first and the editor color is then read back from it, so
            ' the setting and the control stay the same.
            My.Settings.rtfFic_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfFic_BackColor
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub listaCodigoPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listaCodigoPais.SelectedIndexChanged
        ' Any country-code change counts as an unsaved edit through ynTextChg.
        ynTextChg = True
    End Sub

#Region "picFic Functions"

    Private Sub contxCopyPic_Click(sender As Object, e As EventArgs) Handles contxCopyPic.Click
        Try
            If Not IsNothing(picFic.Image) Then
                My.Computer.Clipboard.SetImage(picFic.Image)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub contxSavePic_Click(sender As Object, e As EventArgs) Handles contxSavePic.Click
        ' Saving is blocked while either add flag is set or while there is no image to save.
        If ynAddTip = True Or ynAddTit = True Or Me.picFic.Image Is Nothing Then Exit Sub
        savePic(picFic)
    End Sub

    Private Sub contxInsertPic_Click(sender As Object, e As EventArgs) Handles contxInsertPic.Click
        ' chkChgs runs before the picture is replaced. An existing image must be confirmed for
        ' deletion first. The target file name is path, then numPic, then ".jpg" with no separator
        ' added, so path "fotos\" and numPic 7 give "fotos\7.jpg".
        chkChgs()
        Try
            If Not Me.picFic.Image Is Nothing Then
                If msgBox_DelImagens() = vbNo Then
                    Return
                End If
            End If
            inserirPic(udtFic.path & udtFic.numPic & ".jpg", picFic)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub contxDelPic_Click(sender As Object, e As EventArgs) Handles contxDelPic.Click
        If ynAddTip = True Or ynAddTit = True Then Exit Sub
        If Not Me.picFic.Image Is Nothing Then
            ' The file name is built the same way as for inserting, so both handlers act on the
            ' same file.
            If msgBox_DelImagens() = vbNo Then Return
            Kill_Image(udtFic.path & udtFic.numPic & ".jpg", picFic)
        End If
    End Sub

    Private Sub Print_Img_Click(sender As Object, e As EventArgs) Handles Print_Img.Click
        If Me.picFic.Image Is Nothing Then Exit Sub
        ' stopCmd blocks a second print request while the dialog is open, and it is cleared
        ' whether or not printing succeeds.
        If stopCmd = True Then Exit Sub
        stopCmd = True
        dlgPrintPic.Document = PrintImagens
        If dlgPrintPic.ShowDialog() = DialogResult.OK Then
            Try
                PrintImagens.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If
        stopCmd = False
    End Sub

    Private Sub PrintImagens_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        ' Draws the image at its natural size from the page origin; HasMorePages is never set, so
        ' one page is printed.
        e.Graphics.DrawImage(Me.picFic.Image, 0, 0)
    End Sub

#End Region

    Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
        ' The list is rebuilt each time the menu opens, so every entry shows the current moment in
        ' the standard .NET formats D, f, F, g, G, m, t and T. Index 0 is a prompt that inserts
        ' nothing.
        cmbDateTimeFormats.Items.Clear()
        cmbDateTimeFormats.Items.Add("Selecione o formato")
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("D"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("f"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("F"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("g"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("G"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("m"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("t"))
        cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("T"))
        cmbDateTimeFormats.SelectedIndex = 0
    End Sub

    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        ' Setting SelectedIndex to 0 while the menu is being filled raises this handler, and this
        ' check makes that change insert nothing.
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        ' A trailing space is added so text typed next does not run into the inserted date.
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        cxLogin.rtfTmp.Rtf = Nothing
        mMDIParent.myPrevio()
    End Sub


#Region "Menu Contactos"

    Private Sub Label5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Label5.LinkClicked
        mail_to(cxMail.Text)
    End Sub

    Private Sub Label6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Label6.LinkClicked
        site_to(cxSite.Text)
    End Sub

    Private Sub picFic_Click(sender As Object, e As EventArgs) Handles picFic.Click, contxAmpliarPic.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        ' pathAtualPic is set before the editor opens, using the same file-name pattern as insert
        ' and delete; contxAmpliarPic shares this handler.
        pathAtualPic = udtFic.path & udtFic.numPic & ".jpg"
        mMDIParent.myPicEditor()
        stopCmd = False
    End Sub

    Private Sub picFic_MouseHover(sender As Object, e As EventArgs) Handles picFic.MouseHover
        ToolTip1.SetToolTip(Me.picFic, udtFic.path & udtFic.numPic & ".jpg")
    End Sub

#End Region

#Region "rtfDoc Substituir Texto"

    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    Private Sub addPesquisas()
        ' VB treats a Nothing string as equal to "", so an empty search or replace text is not
        ' added to its combo history.
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text
        If Not gsFindText = Nothing Then
            addCobs(cboTxtEncontrar, gsFindText)
        End If
        If Not gsReplaceText = Nothing Then
            addCobs(cboTxtSubstitui, gsReplaceText)
        End If
    End Sub

    Private Sub FindAndReplace()
        idxJ = 0
        ' lastFind is moved relative to the caret: negative becomes 0, past the caret goes back to
        ' the caret, before the caret becomes caret+1, and past the end wraps to 0.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        If gyReplaceAll = True Then
            ' The loop runs at most TextLength times. Each match is replaced and lastFind moves
            ' past the replacement text, so replacing "a" with "aa" never finds the text it has
            ' just inserted. idxJ counts the replacements.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next idxI
        Else
            If gyReplaceAll = False Then
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    rtfDoc.Focus()
                    lastFind += gsReplaceText.Length
                End If
            End If
        End If
        ' The count message appears only when Find returned -1, so a single replace that finds a
        ' match shows nothing. A replace-all loop that ends at its iteration limit rather than on
        ' -1 also shows nothing.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(CStr(idxJ) & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0
        ' udt.start is reused to hold the text length, which is both the loop limit and the total
        ' shown in the message.
        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1
                ' The next search starts after the whole match, so the count does not include
                ' overlaps: "aa" in "aaaa" is counted 2 times, not 3.
                lastFind += gsFindText.Length
                If lastFind > udt.start Then
                    Exit For
                End If
            Else
                Exit For
            End If
        Next idxI
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & vbCrLf & "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindNotReplace()
        If lastFind < 0 Then lastFind = 0
        ' After a match is selected, the caret sits at the start of the match while lastFind is
        ' past its end, so this resets the next search to caret+1. In "aaa", searching "aa" finds
        ' 0 and then 1.
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0

        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub

    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        ' yStopCBOs stays True during the search so that combo changes made by addPesquisas are
        ' not handled as user selections; the replace and count buttons follow the same pattern.
        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = False
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = True
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub contarMatch_Click(sender As Object, e As EventArgs) Handles contarMatch.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindOcorrencias()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub testarPalavraInteira()
        addPesquisas()
        ' The four branches reduce to gyMatchCase = yesDiferenciar.Checked and gyWholeWord =
        ' yesPalavraInteira.Checked; Match_Case then turns them into rtfFinds.
        If yesDiferenciar.Checked = True Then
            If yesPalavraInteira.Checked = True Then
                gyMatchCase = True
                gyWholeWord = True
            Else
                gyMatchCase = True
                gyWholeWord = False
            End If
        Else
            If yesPalavraInteira.Checked = True Then
                gyMatchCase = False
                gyWholeWord = True
            Else
                gyMatchCase = False
                gyWholeWord = False
            End If
        End If
        Match_Case()
    End Sub

    Private Sub Match_Case()
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        ' NoHighlight is always added, so Find does not select the text itself; the callers select
        ' matches with Select.
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub

#End Region

    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 40
        firstTipVisivel = 0
        atualTipCBO = 1
        ' The first page shows tips 1 to 40, or fewer when totTips is lower; each entry is
        ' prefixed with its absolute number, as in "3:: ...".
        For idxJ = 1 To 40
            If idxJ > udtFic.totTips Then Exit For
            udt.cboTit = doFic.displayTip(udtFic.hdlTip, idxJ)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next idxJ
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
    End Sub

    Private Sub cboRefreshTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        ' Shows tips firstTipVisivel+1 to totalTipsVisiveis, up to totTips.
        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ > udtFic.totTips Then Exit For
            udt.cboTit = doFic.displayTip(udtFic.hdlTip, idxJ)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next
        ' Restores the previous row: if the new page has exactly idxSeltTipCbo items the last row
        ' is selected, if it has more the same row is kept, and if it has fewer nothing is
        ' selected.
        If cboTips.Items.Count = idxSeltTipCbo Then
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        Else
            If cboTips.Items.Count > idxSeltTipCbo Then
                cboTips.SelectedIndex = idxSeltTipCbo
            End If
        End If
        yStopCBOs = False
    End Sub

    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        ' Paging only happens with 41 or more tips. Going up from 41..80 gives 1..40. Going up
        ' from 1..40 sends totalTipsVisiveis below 1 and wraps to the last page: with 95 tips,
        ' first becomes 95-15=80, which shows 81..95. With 120 tips, first would be 120, which
        ' equals totTips, so it steps back to 81..120.
        If Not udtFic.totTips < 41 Then
            firstTipVisivel = totalTipsVisiveis - 80
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = udtFic.totTips - udtFic.totTips Mod 40
                totalTipsVisiveis = firstTipVisivel + 40
                If firstTipVisivel = udtFic.totTips Then
                    totalTipsVisiveis -= 40
                    firstTipVisivel -= 40
                End If
            End If
            cboRefreshTips()
        End If
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    Private Sub downTips_Click(sender As Object, e As EventArgs) Handles downTips.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        If Not udtFic.totTips < 41 Then
            ' Moves forward one page of 40. Once the new start reaches totTips it wraps to 1..40:
            ' with 95 tips, going down from 81..95 gives start 120, which is at least 95, so the
            ' list resets.
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisivel >= udtFic.totTips Then
                firstTipVisivel = 0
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
        If stopCmd = True Then Exit Sub
        If yStopCBOs = True Then Exit Sub
        udt.SelectedIndex = cboTips.SelectedIndex
        stopCmd = True
        chkChgs()
        ' yStopCBOs is not cleared here; cboFirstListTits clears it at its end after rebuilding
        ' the title list.
        yStopCBOs = True
        cboTips.SelectedIndex = udt.SelectedIndex
        ' Converts the combo row to an absolute tip number, since totalTipsVisiveis-40 equals the
        ' page start: row 2 on page 41..80 gives 3+80-40=43.
        atualTipCBO = (cboTips.SelectedIndex + 1) + totalTipsVisiveis - 40
        udtFic.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        stopCmd = False
        getTip()
        cboFirstListTits()
    End Sub

    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd = True Then Exit Sub
        If yStopCBOs = True Then Exit Sub
        stopCmd = True
        ' The chosen row is read before chkChgs and set again under yStopCBOs, so the user's
        ' choice is restored after those calls.
        udt.SelectedIndex = cboTits.SelectedIndex
        chkChgs()
        ' If the tips combo points to a different tip from the loaded one, that tip is loaded
        ' first, with yTitFromCBO set only around getTip.
        If atualTipCBO <> udtFic.atualTip Then
            udtFic.atualTip = atualTipCBO
            yTitFromCBO = True
            stopCmd = False
            getTip()
            yTitFromCBO = False
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        atualTitCBO = doFic.atualTit_SelectedIndex(udtFic.hdlTit, atualTitCBO, numNextTit_Doc, cbo_numRec_InTip_Doc, cboTits.SelectedIndex + 1, backRange_FirstTit_Doc, totalTitsVisiveis)
        udtFic.atualTit = atualTitCBO
        idxSeltTitCbo = cboTits.SelectedIndex
        stopCmd = False
        getTit()
    End Sub

    Private Sub cboRefreshTits()
        yStopCBOs = True
        udt.cboTit = doFic.displayRefreshTit(udtFic.hdlTit, backRange_FirstTit_Doc, numNextTit_Doc, udtFic.hdlTip, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc)
        ' cbo_numRec_InTip_Doc keeps the title count for the current tip and limits every title
        ' page.
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        cboTits.Items.Clear()
        ' Only the first entry comes from displayRefreshTit; the rest are read one after another
        ' from numNextTit_Doc by displayTit.
        udt.cboTit = firstTitVisivel + 1 & ":: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = firstTitVisivel + 2 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doFic.displayTit(udtFic.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next idxJ
        If cboTits.Items.Count = idxSeltTitCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        Else
            If cboTits.Items.Count > idxSeltTitCbo Then
                cboTits.SelectedIndex = idxSeltTitCbo
            End If
        End If
        yStopCBOs = False
    End Sub

    Private Sub C1()
        yStopCBOs = True
        cboTits.Items.Clear()
        ' C1 rebuilds the current title page starting from numNextTit_Doc and keeps that start in
        ' backRange_FirstTit_Doc. Unlike cboRefreshTits it does not restore a selection, so its
        ' callers select row 0.
        backRange_FirstTit_Doc = numNextTit_Doc
        For idxJ = firstTitVisivel + 1 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doFic.displayTit(udtFic.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next idxJ
        yStopCBOs = False
    End Sub

    Public Sub cboFirstListTits()
        yStopCBOs = True
        cboTits.Items.Clear()
        totalTitsVisiveis = 50
        firstTitVisivel = 0

        udt.cboTit = doFic.displayFirstTit(udtFic.hdlTip, udtFic.hdlTit, atualTipCBO, numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc)
        ' The loop below stops at 50 titles or at the tip's title count, whichever comes first; 12
        ' titles fill rows 1 to 12.
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        backRange_FirstTit_Doc = numFirstTit_Doc
        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = 2 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doFic.displayTit(udtFic.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next idxJ
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        ' Paging needs 51 or more titles. When firstTitVisivel is 0 after moving back, the read
        ' position is reset to the tip's first title before C1 rebuilds the list.
        If Not cbo_numRec_InTip_Doc < 51 Then
            backRange_FirstTit_Doc = doFic.btnUp_indexBack(udtFic.hdlTit, totalTitsVisiveis, firstTitVisivel, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc)
            If firstTitVisivel = 0 Then numNextTit_Doc = numFirstTit_Doc
            C1()
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        If Not cbo_numRec_InTip_Doc < 51 Then
            ' Moves forward 50 titles. With 120 titles the pages are 1..50, 51..100 and 101..120;
            ' the next step starts at 150, which is at least 120, so it wraps and numNextTit_Doc
            ' is reset to the first title.
            firstTitVisivel = totalTitsVisiveis
            totalTitsVisiveis += 50
            If firstTitVisivel >= cbo_numRec_InTip_Doc Then
                firstTitVisivel = 0
                totalTitsVisiveis = 50
                numNextTit_Doc = numFirstTit_Doc
            End If
            C1()
        End If

        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

End Class
