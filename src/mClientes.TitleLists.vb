' Drives two paged drop-down lists, one of tips and one of titles, plus the find/replace, date
' insertion and undo commands of the document editor. Tips are paged 40 at a time and titles 50 at
' a time. The up/down buttons move the window bounds, and then cboRefreshTips or C1 rebuild the
' list from doCli. Choosing an entry turns its position into an absolute number (for titles
' through doCli) before getTip or getTit is called. Two shared flags keep the handlers apart:
' stopCmd blocks a second command while one runs, and yStopCBOs is raised whenever code changes a
' list, so that the SelectedIndexChanged handlers ignore the change; lastFind carries the search
' resume position between clicks.
Imports GreatMark

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists tips firstTipVisInCbo+1 through totalTipsVisiveis, stopping early at udtCli.totTips,
    ''' and labels each with its absolute number, e.g. "43:: " for the third entry of the 41..80
    ''' page. Afterwards it reselects the previous position idxSeltTipCbo. If the new page ends
    ''' exactly at that position, it selects the last entry instead; if the page is shorter still,
    ''' no entry is selected.
    ''' </summary>
    Private Sub cboRefreshTips()
        ' Raised so that Clear, Add and the reselection below do not run
        ' cboTips_SelectedIndexChanged.
        yStopCBOs = True
        cboTips.Items.Clear()
        For idxJ = firstTipVisInCbo + 1 To totalTipsVisiveis
            If idxJ <= udtCli.totTips Then udt.cboTit = doCli.displayTip(udtCli.hdlTip, idxJ) Else Exit For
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

    ''' <summary>
    ''' Moves the tip window back one page of 40. With 40 or fewer tips there is only one page, so
    ''' only the selection is reset. Before the first page it wraps to the last: with 95 tips, the
    ''' 1..40 page gives first -40 and total 0, so first becomes 95 - 15 = 80 and total 120, which
    ''' lists 81..95.
    ''' </summary>
    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click ' 100% ok
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtCli.totTips < 41 Then
        Else
            ' total - 80 equals first - 40 while the window is exactly 40 wide, so 41..80 (first
            ' 40, total 80) becomes 1..40.
            firstTipVisInCbo = totalTipsVisiveis - 80
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisInCbo = udtCli.totTips - udtCli.totTips Mod 40
                totalTipsVisiveis = firstTipVisInCbo + 40
                ' When the count is an exact multiple of 40, Mod gives 0 and first would equal the
                ' count, an empty page. Stepping back one page means 120 tips give 81..120.
                If firstTipVisInCbo = udtCli.totTips Then
                    totalTipsVisiveis -= 40
                    firstTipVisInCbo -= 40
                End If
            End If
            cboRefreshTips()
        End If
        ' Selects the first entry silently so that paging loads no tip; idxSeltTipCbo follows it
        ' so a later refresh keeps the position.
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Advances the window by 40 and wraps to 1..40 once the new start reaches the count. With 95
    ''' tips, the 81..120 page moves its start to 120, which is at least 95, so the list returns to
    ''' the first page.
    ''' </summary>
    Private Sub downTips_Click(sender As Object, e As EventArgs) Handles downTips.Click ' 100% ok
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtCli.totTips < 41 Then
        Else
            firstTipVisInCbo = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisInCbo >= udtCli.totTips Then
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

    ''' <summary>
    ''' Turns the chosen entry into an absolute tip number, calls getTip, and refills the titles for
    ''' that tip from their first page.
    ''' </summary>
    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged ' 100% ok
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        ' The index is saved before chkChgs and written back afterwards with yStopCBOs raised.
        ' This way the user's choice is the one used after chkChgs, and writing it back does not
        ' re-enter this handler.
        udt.SelectedIndex = cboTips.SelectedIndex
        stopCmd = True
        chkChgs()
        yStopCBOs = True
        cboTips.SelectedIndex = udt.SelectedIndex
        ' The page ends at totalTipsVisiveis and spans 40 entries, so index 2 on the 41..80 page
        ' gives 2 + 1 + 80 - 40 = 43, the number in its label.
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 40
        udtCli.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        stopCmd = False
        ' stopCmd is cleared before getTip runs. yStopCBOs is left raised here, and
        ' cboFirstListTits clears it once it has refilled the titles.
        getTip()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Loads the chosen title. doCli.atualTit_SelectedIndex turns its 1-based position on the
    ''' current page, together with the paging state, into the current title, which is stored in
    ''' udtCli.atualTit before getTit is called.
    ''' </summary>
    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged ' 100% ok  46,1 %
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        stopCmd = True
        udt.SelectedIndex = cboTits.SelectedIndex
        chkChgs()
        ' Reload the tip first when atualTipCBO and udtCli.atualTip differ. yTitFromCBO is set
        ' only around that getTip call, and stopCmd is released for it (getTip skips while set).
        If atualTipCBO <> udtCli.atualTip Then
            udtCli.atualTip = atualTipCBO
            yTitFromCBO = True
            stopCmd = False
            getTip()
            stopCmd = True
            yTitFromCBO = False
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        iAtualTitCbo = doCli.atualTit_SelectedIndex(udtCli.hdlTit, iAtualTitCbo, numNextTit_Doc, cbo_numRec_InTip_Doc, cboTits.SelectedIndex + 1, backRange_FirstTit_Doc, iTotTilsVisCbo)
        udtCli.atualTit = iAtualTitCbo
        idxSeltTitCbo = cboTits.SelectedIndex
        stopCmd = False
        getTit()
    End Sub

    ''' <summary>
    ''' Rebuilds the current title page in place. doCli.displayRefreshTit supplies the first entry,
    ''' labelled iFirstTitVisCbo+1. Each following entry comes from displayTit, up to iTotTilsVisCbo
    ''' or the tip's record count, whichever comes first. The previous position is then reselected
    ''' by the same rule as in cboRefreshTips.
    ''' </summary>
    Private Sub cboRefreshTits() ' 100% ok  para repor as cbo de Tits para o dobro (100) .. se houver
        yStopCBOs = True
        udt.cboTit = doCli.displayRefreshTit(udtCli.hdlTit, backRange_FirstTit_Doc, numNextTit_Doc, udtCli.hdlTip, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc)
        ' The tip's record count is copied to cbo_numRec_InTip_Doc, which bounds this loop, C1 and
        ' both title paging buttons.
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        cboTits.Items.Clear()
        udt.cboTit = iFirstTitVisCbo + 1 & "::" & " " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)

        For idxJ = iFirstTitVisCbo + 2 To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then udt.cboTit = doCli.displayTit(udtCli.hdlTit, numNextTit_Doc) Else Exit For
            udt.cboTit = idxJ & "::" & " " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next

        If cboTits.Items.Count = idxSeltTitCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTitCbo Then
            cboTits.SelectedIndex = idxSeltTitCbo
        End If
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Fills the title list for the window iFirstTitVisCbo+1..iTotTilsVisCbo by calling displayTit
    ''' with numNextTit_Doc for each entry, stopping at the tip's record count. The starting
    ''' position is stored in backRange_FirstTit_Doc before reading. No entry is selected here; the
    ''' paging buttons select the first one afterwards.
    ''' </summary>
    Private Sub C1()
        yStopCBOs = True
        cboTits.Items.Clear()
        backRange_FirstTit_Doc = numNextTit_Doc
        For idxJ = iFirstTitVisCbo + 1 To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then udt.cboTit = doCli.displayTit(udtCli.hdlTit, numNextTit_Doc) Else Exit For
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Resets the title list to the first page of up to 50 titles of tip atualTipCBO.
    ''' displayFirstTit gives title 1 and the reading positions, and displayTit supplies title 2
    ''' onward. The first entry is selected while yStopCBOs is raised, so this refill loads no
    ''' title. Clearing yStopCBOs at the end also ends the suppression left by
    ''' cboTips_SelectedIndexChanged.
    ''' </summary>
    Sub cboFirstListTits() '  100% ok 46% descida no esforço do coff
        yStopCBOs = True
        cboTits.Items.Clear()
        iTotTilsVisCbo = 50
        iFirstTitVisCbo = 0
        udt.cboTit = doCli.displayFirstTit(udtCli.hdlTip, udtCli.hdlTit, atualTipCBO, numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        backRange_FirstTit_Doc = numFirstTit_Doc
        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = 2 To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then udt.cboTit = doCli.displayTit(udtCli.hdlTit, numNextTit_Doc) Else Exit For
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Moves the title window back one page. With 50 or fewer titles there is one page, so only the
    ''' selection is reset; otherwise doCli.btnUp_indexBack returns the reading start for the new
    ''' page.
    ''' </summary>
    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click ' 100% ok  28 % .. aprox
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If cbo_numRec_InTip_Doc < 51 Then
        Else
            backRange_FirstTit_Doc = doCli.btnUp_indexBack(udtCli.hdlTit, iTotTilsVisCbo, iFirstTitVisCbo, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc)
            ' On the first page, reading restarts from the tip's first title rather than from the
            ' current position.
            If iFirstTitVisCbo = 0 Then numNextTit_Doc = numFirstTit_Doc
            C1()
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Advances the title window by 50, and C1 then reads on from the current numNextTit_Doc. On
    ''' wrap the reading restarts instead: with 120 titles, the 101..150 window moves its start to
    ''' 150, which is past 120, so the window returns to 1..50 and reading restarts at
    ''' numFirstTit_Doc.
    ''' </summary>
    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click ' 100% ok  28 % .. aprox
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If cbo_numRec_InTip_Doc < 51 Then
        Else
            iFirstTitVisCbo = iTotTilsVisCbo
            iTotTilsVisCbo += 50
            If iFirstTitVisCbo >= cbo_numRec_InTip_Doc Then
                iFirstTitVisCbo = 0
                iTotTilsVisCbo = 50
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

    '=============================================================================================================================================

    Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
        ' The list is rebuilt each time the menu opens, so every entry shows the current moment in
        ' a standard format of the current culture, after a prompt at index 0. Setting index 0
        ' raises SelectedIndexChanged, which ignores index 0, so nothing is inserted on opening.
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

    ''' <summary>
    ''' Inserts the chosen text plus a space at the caret of rtfDoc, replacing any selection, and
    ''' then closes the menu.
    ''' </summary>
    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString() & " "
        mnuInsert.DropDown.Close()
    End Sub

    '==========================================================================================================

    Private Sub addPesquisas()
        gsFindText = cboTxtEncontrar.Text ' necessário para alinhavar
        gsReplaceText = cboTxtSubstitui.Text ' necessário para alinhavar
        ' In VB a string compared with Nothing equals the empty string, so empty fields are not
        ' passed to addCobs.
        If gsFindText <> Nothing Then addCobs(cboTxtEncontrar, gsFindText)
        If gsReplaceText <> Nothing Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

    ''' <summary>
    ''' Replaces the next match, or every match from the caret onward when gyReplaceAll is set,
    ''' using the options in rtfFinds; idxJ counts the replacements for the closing message.
    ''' </summary>
    Private Sub FindAndReplace()
        idxJ = 0
        ' lastFind is first brought into line with the caret. A value past the caret moves back to
        ' it, one before the caret moves to one past it, and one past the end restarts at 0. With
        ' the caret at 10 and lastFind at 3, the search starts at 11.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        If gyReplaceAll Then
            ' TextLength only caps the number of passes; the loop ends at the first -1 from Find.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' Resuming after the inserted text keeps a replacement that contains the
                    ' search text, such as "a" to "aa", from being matched again.
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next
        ElseIf Not gyReplaceAll Then
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If
        ' The message appears only once Find has returned -1. That happens after a replace-all, or
        ' when a single replace found nothing, in which case the count is 0.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(idxJ & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Counts every match in the whole text from position 0, ignoring the caret. It reports the
    ''' count together with the text length held in udt.start.
    ''' </summary>
    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0
        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1
                ' Resumes at each match end, so adjacent matches are also counted.
                ' For "ab" in "ab ab" the second search starts at 2.
                lastFind += gsFindText.Length
                If lastFind > udt.start Then Exit For
            Else
                Exit For
            End If
        Next
        ' The report appears after the search has run out or when anything was found; the caret
        ' returns to the start.
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & vbCrLf & "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindNotReplace()
        ' The search starts one past the caret unless lastFind already equals it, or was -1 and
        ' the caret is at 0. After a hit at
        ' 10 of length 4, the selection starts at 10 and lastFind is 14, so the next click
        ' searches from 11.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        ' At the end of the text the caret returns to 0 and lastFind stays -1. The normalisation
        ' above then turns -1 into 0, so the next click searches again from the top.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub

    ''' <summary>
    ''' Each search button first runs testarPalavraInteira so that the texts and options are
    ''' current. It keeps yStopCBOs raised during the search, so handlers that test the flag ignore
    ''' changes, and shows a wait cursor meanwhile.
    ''' </summary>
    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        ' FindAndReplace branches on this flag, so it must be set before the call.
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

    ''' <summary>
    ''' Each option flag ends up equal to its check box: yesDiferenciar sets gyMatchCase and
    ''' yesPalavraInteira sets gyWholeWord. Match_Case then turns the flags into rtfFinds.
    ''' </summary>
    Private Sub testarPalavraInteira()
        addPesquisas()
        If yesDiferenciar.Checked Then
            If yesPalavraInteira.Checked Then
                gyMatchCase = True
                gyWholeWord = True
            Else
                gyMatchCase = True
                gyWholeWord = False
            End If
        Else
            If yesPalavraInteira.Checked Then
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
        ' Starting from None drops options left over from an earlier search; NoHighlight is added
        ' in every case.
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight ' um pouco como uma cereja em cima do bolo
    End Sub

    '  ===========================================================================================================================================================


    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        ' Shows or hides the search and replace panel.
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    ''' <summary>
    ''' Undoes the last edit in whichever rich text box has focus on the visible tab: tab 8 holds
    ''' rtfDoc, and tabs 0 to 7 hold Rtf1 to Rtf42 in groups. Nothing happens while TextTip or
    ''' TextTit has focus, or when no box on the current tab has focus. The context menu's Undo item
    ''' shares this handler.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        If TextTip.Focused Or TextTit.Focused Then Exit Sub
        ' Raised so that handlers that test yStopCBOs ignore changes caused by the undo.
        yStopCBOs = True
        If tabCliente.SelectedIndex = 8 Then
            If rtfDoc.Focused Then rtfDoc.Undo()
        ElseIf tabCliente.SelectedIndex = 0 Then
            If Rtf1.Focused Then
                Rtf1.Undo()
            ElseIf Rtf2.Focused Then
                Rtf2.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            If Rtf3.Focused Then
                Rtf3.Undo()
            ElseIf Rtf4.Focused Then
                Rtf4.Undo()
            ElseIf Rtf5.Focused Then
                Rtf5.Undo()
            ElseIf Rtf6.Focused Then
                Rtf6.Undo()
            ElseIf Rtf7.Focused Then
                Rtf7.Undo()
            ElseIf Rtf8.Focused Then
                Rtf8.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            If Rtf9.Focused Then
                Rtf9.Undo()
            ElseIf Rtf10.Focused Then
                Rtf10.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            If Rtf11.Focused Then
                Rtf11.Undo()
            ElseIf Rtf12.Focused Then
                Rtf12.Undo()
            ElseIf Rtf13.Focused Then
                Rtf13.Undo()
            ElseIf Rtf14.Focused Then
                Rtf14.Undo()
            ElseIf Rtf15.Focused Then
                Rtf15.Undo()
            ElseIf Rtf16.Focused Then
                Rtf16.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            If Rtf17.Focused Then
                Rtf17.Undo()
            ElseIf Rtf18.Focused Then
                Rtf18.Undo()
            ElseIf Rtf19.Focused Then
                Rtf19.Undo()
            ElseIf Rtf20.Focused Then
                Rtf20.Undo()
            ElseIf Rtf21.Focused Then
                Rtf21.Undo()
            ElseIf Rtf22.Focused Then
                Rtf22.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            If Rtf23.Focused Then
                Rtf23.Undo()
            ElseIf Rtf24.Focused Then
                Rtf24.Undo()
            ElseIf Rtf25.Focused Then
                Rtf25.Undo()
            ElseIf Rtf26.Focused Then
                Rtf26.Undo()
            ElseIf Rtf27.Focused Then
                Rtf27.Undo()
            ElseIf Rtf28.Focused Then
                Rtf28.Undo()
            ElseIf Rtf29.Focused Then
                Rtf29.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            If Rtf30.Focused Then
                Rtf30.Undo()
            ElseIf Rtf31.Focused Then
                Rtf31.Undo()
            ElseIf Rtf32.Focused Then
                Rtf32.Undo()
            ElseIf Rtf33.Focused Then
                Rtf33.Undo()
            ElseIf Rtf34.Focused Then
                Rtf34.Undo()
            ElseIf Rtf35.Focused Then
                Rtf35.Undo()
            ElseIf Rtf36.Focused Then
                Rtf36.Undo()
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            If Rtf37.Focused Then
                Rtf37.Undo()
            ElseIf Rtf38.Focused Then
                Rtf38.Undo()
            ElseIf Rtf39.Focused Then
                Rtf39.Undo()
            ElseIf Rtf40.Focused Then
                Rtf40.Undo()
            ElseIf Rtf41.Focused Then
                Rtf41.Undo()
            ElseIf Rtf42.Focused Then
                Rtf42.Undo()
            End If
        End If
        yStopCBOs = False
    End Sub
End Class
