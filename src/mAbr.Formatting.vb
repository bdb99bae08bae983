' Handles the editing actions of a rich text note editor: character styles, alignment, lists,
' colours and word wrap on rtfDoc; paging through the note titles in cboTits 50 at a time; find,
' replace and count; and compacting the stored records. The page window is held in firstTipVisivel
' (notes before the page) and totalTipsVisiveis (last note number of the page), and every title
' refresh goes through cboFirstListTips or cboRefreshTips. While the code fills or selects in
' cboTits itself, it sets yStopCBOs so its own selection handlers return at once. stopCmd blocks
' re-entry while navigation or defrag runs. Search handlers must call testarPalavraInteira first,
' since it loads gsFindText, gsReplaceText and rtfFinds; lastFind carries the search position from
' one click to the next.
Imports caSharp

Partial Public Class mAbr
    Inherits System.Windows.Forms.Form

    Private Sub cxCorTexto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxCorTexto.Click
        Try
            ' GetColor is seeded with the selection's colour, but the result is stored in settings
            ' and applied to the whole control's ForeColor, not only to the selection; any
            ' exception is ignored.
            My.Settings.rtfAbr_ForeColor = eModule.GetColor(rtfDoc.SelectionColor)
            rtfDoc.ForeColor = Color.Black
            rtfDoc.ForeColor = My.Settings.rtfAbr_ForeColor
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cxCorFundo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxCorFundo.Click
        Try
            ' Seeded with the current background; the chosen colour is saved in settings and
            ' applied at once.
            My.Settings.rtfAbr_BackColor = eModule.GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfAbr_BackColor
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles bold based on the selection's current style, not on the button state. The style is
    ''' read, changed and assigned back through SelectionCharStyle, and that assignment is what
    ''' applies it; the button's Checked then mirrors the new state.
    ''' </summary>
    Private Sub btnBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBold.Click
        Try
            If rtfDoc.SelectionCharStyle.Bold Then
                btnBold.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = False
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            Else
                btnBold.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = True
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the editor background to the colour kept in inicio_BackColor and saves it as the
    ''' editor's own colour.
    ''' </summary>
    Private Sub reporCoresInicio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles reporCoresInicio.Click
        Try
            My.Settings.rtfAbr_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfAbr_BackColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first page of titles, notes 1 to 50, each shown as "n:: title" with n the 1-based
    ''' note number. yStopCBOs stays True while the list is rebuilt, so cboTits_SelectedIndexChanged
    ''' ignores the selection changes this causes.
    ''' </summary>
    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTits.Items.Clear()
        totalTipsVisiveis = 50
        firstTipVisivel = 0
        atualTipCBO = 1
        For idxJ = 1 To 50
            ' With fewer than 50 notes the list stops early, for example 12 items when totTips is
            ' 12.
            If idxJ > udtAbr.totTips Then Exit For
            udt.cboTit = doAbr.displayTip(udtAbr.hdlTip, idxJ)
            udt.cboTit = CStr(idxJ) & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        cboTits.SelectedIndex = 0
        idxSeltTipCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Rebuilds cboTits from the current window: notes firstTipVisivel+1 through totalTipsVisiveis,
    ''' capped at totTips. For example, with firstTipVisivel 50, totalTipsVisiveis 100 and totTips
    ''' 80, it lists notes 51 to 80.
    ''' </summary>
    Private Sub cboRefreshTips()
        yStopCBOs = True
        cboTits.Items.Clear()
        idxJ = firstTipVisivel + 1
        For idxJ = idxJ To totalTipsVisiveis
            If idxJ > udtAbr.totTips Then Exit For
            udt.cboTit = doAbr.displayTip(udtAbr.hdlTip, idxJ)
            udt.cboTit = CStr(idxJ) & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        ' Keeps the previous position on the new page where it can: if the page has exactly
        ' idxSeltTipCbo items the last one is selected. If it has fewer, no index is set and the
        ' combo stays without a selection after Clear.
        If cboTits.Items.Count = idxSeltTipCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTipCbo Then
            cboTits.SelectedIndex = idxSeltTipCbo
        End If
        yStopCBOs = False
    End Sub

    Private Sub cboTits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        ' The picked index is saved before chkChgs runs and set again afterwards with yStopCBOs
        ' raised, so the user's pick is what stays selected.
        udt.SelectedIndex = cboTits.SelectedIndex
        stopCmd = True
        chkChgs()
        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        ' Maps the combo position to a note number, because every page is 50 wide and ends at
        ' totalTipsVisiveis. For example, on the page 51 to 100, index 4 gives 4 + 1 + 100 - 50 =
        ' 55.
        atualTipCBO = cboTits.SelectedIndex + 1 + totalTipsVisiveis - 50
        udtAbr.atualTip = atualTipCBO
        idxSeltTipCbo = cboTits.SelectedIndex
        stopCmd = False
        getTip()
    End Sub

    Private Sub UpTits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        ' With 50 or fewer notes there is only one page, so only the selection reset below runs.
        If udtAbr.totTips < 51 Then
        Else
            ' Steps back one page. For example, showing 101 to 150 (totalTipsVisiveis 150) gives
            ' firstTipVisivel 50 and totalTipsVisiveis 100, so notes 51 to 100.
            firstTipVisivel = totalTipsVisiveis - 100
            totalTipsVisiveis -= 50
            ' Stepping back from the first page leaves totalTipsVisiveis at 0, so the window wraps
            ' to the last page. With totTips 120 it becomes 100 to 150, which lists notes 101 to
            ' 120.
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = udtAbr.totTips - (udtAbr.totTips Mod 50)
                totalTipsVisiveis = firstTipVisivel + 50
                ' When totTips is a multiple of 50, for example 150, the wrap lands on an empty
                ' page starting at 150, so it moves back one page to show 101 to 150.
                If firstTipVisivel = udtAbr.totTips Then
                    totalTipsVisiveis -= 50
                    firstTipVisivel -= 50
                End If
            End If
            cboRefreshTips()
        End If
        ' Whatever page is shown, the first title is selected without running the selection
        ' handler.
        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTipCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    Private Sub downTits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles downTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtAbr.totTips < 51 Then
        Else
            ' Steps forward one page, for example from 51–100 to 101–150.
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 50
            ' Moving past the last note wraps to the first page. For example, with totTips 120 and
            ' 101–150 shown, firstTipVisivel becomes 150, which is at least 120, so the window
            ' resets to 1–50.
            If firstTipVisivel >= udtAbr.totTips Then
                firstTipVisivel = 0
                totalTipsVisiveis = 50
            End If
            cboRefreshTips()
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTipCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Same toggle as btnBold_Click, applied to italic.
    ''' </summary>
    Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnItalic.Click
        Try
            If rtfDoc.SelectionCharStyle.Italic Then
                btnItalic.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = False
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            Else
                btnItalic.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = True
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as btnBold_Click, applied to underline.
    ''' </summary>
    Private Sub btnUnderline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnderline.Click
        Try
            If rtfDoc.SelectionCharStyle.Underline Then
                btnUnderline.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = False
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            Else
                btnUnderline.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = True
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as btnBold_Click, applied to strikeout.
    ''' </summary>
    Private Sub btnStrikeThrough_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStrikeThrough.Click
        Try
            If rtfDoc.SelectionCharStyle.Strikeout Then
                btnStrikeThrough.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = False
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            Else
                btnStrikeThrough.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = True
                rtfDoc.SelectionCharStyle = cs
                cs = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the paragraph alignment and checks only the matching button, so the four alignment
    ''' buttons act as one exclusive group; the three handlers below follow the same pattern.
    ''' </summary>
    Private Sub bAlignLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignLeft.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left
        bAlignLeft.Checked = True
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = True
        bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right
        bAlignLeft.Checked = False
        bAlignRight.Checked = True
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bJustify.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = True
    End Sub

    ''' <summary>
    ''' Decides from the button's Checked state rather than from the paragraph's list type. Turning
    ''' the list on also unchecks the bulleted button, so only one list button is ever checked;
    ''' turning it off sets ListType.None.
    ''' </summary>
    Private Sub btnNumberedList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNumberedList.Click
        Try
            If btnNumberedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim ls As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle
                ls.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                ls.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightAligned
                rtfDoc.SelectionListType = ls
            Else
                btnBulletedList.Checked = False
                btnNumberedList.Checked = True
                Dim ls As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle
                ls.Type = ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                ls.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = ls
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnNumberedList_Click for bullets; turning bullets on unchecks the numbered
    ''' button.
    ''' </summary>
    Private Sub btnBulletedList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBulletedList.Click
        Try
            If btnBulletedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim ls As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle
                ls.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                ls.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = ls
            Else
                btnBulletedList.Checked = True
                btnNumberedList.Checked = False
                Dim ls As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle
                ls.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                ls.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightAligned
                rtfDoc.SelectionListType = ls
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WordWrapTrue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WordWrapTrue.Click
        ynWrapDoc = True
        WordWrapTrue.Checked = True
        WordWrapFalse.Checked = False
        putsWrapDoc()
    End Sub

    ''' <summary>
    ''' Applies ynWrapDoc to the editor; both wrap menu handlers set the flag and their check marks
    ''' first, then call this.
    ''' </summary>
    Private Sub putsWrapDoc()
        rtfDoc.WordWrap = ynWrapDoc
    End Sub

    Private Sub WordWrapFalse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WordWrapFalse.Click
        ynWrapDoc = False
        WordWrapTrue.Checked = False
        WordWrapFalse.Checked = True
        putsWrapDoc()
    End Sub

    Private Sub salvarComprimindo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles salvarComprimindo.Click
        ' rtfDoc and cxLogin.rtfTmp go through selectionInRtfs first, so the save dialog works
        ' from rtfTmp rather than from rtfDoc.
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
    End Sub

    Private Sub mnuInsertDateTime_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertDateTime.DropDownOpening
        ' The list is rebuilt each time the menu opens, so each entry shows the current time in
        ' one standard .NET date format.
        cmbDateTimeFormats.Items.Clear()
        cmbDateTimeFormats.Items.Add("Selecione o formato")
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("D"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("f"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("F"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("g"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("G"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("m"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("t"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("T"))
        ' Item 0 is the prompt line; selecting it here fires SelectedIndexChanged, which returns
        ' without inserting anything.
        cmbDateTimeFormats.SelectedIndex = 0
    End Sub

    Private Sub cmbDateTimeFormats_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        ' Replaces the selection with the chosen text plus a trailing space, then closes the
        ' insert menu.
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()
    End Sub

#Region "Abrir Ficheiros"
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' rtfTmp is emptied before myPrevio runs.
        cxLogin.rtfTmp.Rtf = vbNullString
        mMDIParent.myPrevio()
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        openFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub
#End Region

#Region "imprimir"
    Private Sub PrintToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        dialogPrint(rtfDoc)
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        pageSetup(rtfDoc)
    End Sub
#End Region

#Region "Pesquisar e substituir"
    Private Sub Match_Case()
        rtfFinds = RichTextBoxFinds.None
        ' Flags are combined with Or. For example, with both options on, the result is MatchCase
        ' Or WholeWord Or NoHighlight; NoHighlight is always added.
        If gyMatchCase Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub

    Private Sub addPesquisas()
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text
        ' Only non-empty texts go into the combo history. An empty replace text is still used for
        ' replacing, which deletes each match.
        If gsFindText <> vbNullString Then addCobs(cboTxtEncontrar, gsFindText)
        If gsReplaceText <> vbNullString Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

    Private Sub FindAndReplace()
        idxJ = 0
        ' Brings lastFind in line with the caret. If it is past the caret it moves back to the
        ' caret; if it is before the caret it becomes caret+1; if it is past the end it wraps to
        ' 0. For example, caret 10 and lastFind 4 give 11. After a single replace the caret sits
        ' at the end of the inserted text, which equals lastFind, so the next search continues
        ' there.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        If gyReplaceAll Then
            ' Replace all starts from the adjusted lastFind, not from 0, so matches before the
            ' caret are left alone. The loop count is fixed from the starting length and caps the
            ' number of passes.
            For i As Integer = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' Skips past the inserted text so it is not searched again, and idxJ counts
                    ' the replacements.
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else : Exit For
                End If
            Next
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
        ' The message appears only once a search comes back empty. It then gives the number of
        ' replacements made in this call, which is 0 for a single replace, and moves the caret to
        ' 0 so the next search wraps to the start.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(CStr(idxJ) & " substituições efectuadas.", _
                   MsgBoxStyle.Information, _
                   My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Counts matches from the start of the text to the end and reports the count together with
    ''' the text length held in udt.start.
    ''' </summary>
    Private Sub FindOcorrencias()
        idxJ = 0
        ' Counting always starts at position 0, whatever the caret position. With an empty text
        ' the loop does not run and no message is shown.
        lastFind = 0
        udt.start = rtfDoc.TextLength
        For i As Integer = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1 : lastFind += gsFindText.Length
                If lastFind > udt.start Then
                    Exit For
                End If
            Else : Exit For
            End If
        Next
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & vbCrLf & _
                   "  e total de carateres: " & udt.start, _
               MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindNotReplace()
        If lastFind < 0 Then lastFind = 0
        ' After a find, the caret is at the match start and lastFind is past it, so the next
        ' search begins one character after that start. Overlapping matches are therefore found:
        ' "aa" in "aaa" matches at 0 and then at 1.
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        ' When nothing more is found, the caret returns to 0 so the next click searches from the
        ' start.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub

    Private Sub Adiante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adiante.Click
        Cursor.Current = Cursors.WaitCursor
        ' Must run first so the find text, replace text and flags reflect the current fields.
        ' yStopCBOs stays True during the search, so both combo selection handlers in this class
        ' return at once if they fire.
        testarPalavraInteira()
        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Substituir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Substituir.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        ' gyReplaceAll selects which branch FindAndReplace takes: one replacement here, every
        ' replacement in substituirTudo_Click.
        gyReplaceAll = False
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub substituirTudo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles substituirTudo.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = True
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub contarMatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles contarMatch.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindOcorrencias()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub testarPalavraInteira()
        addPesquisas()
        ' Maps the two check boxes directly onto gyMatchCase and gyWholeWord, then builds rtfFinds
        ' from them; addPesquisas first records the current texts.
        If yesDiferenciar.Checked Then
            If yesPalavraInteira.Checked Then
                gyMatchCase = True : gyWholeWord = True
            Else
                gyMatchCase = True : gyWholeWord = False
            End If
        Else 'yesDiferenciar is not checked
            If yesPalavraInteira.Checked Then
                gyMatchCase = False : gyWholeWord = True
            Else
                gyMatchCase = False : gyWholeWord = False
            End If
        End If
        Match_Case()
    End Sub

    Private Sub bSchSubstituir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSchSubstituir.Click
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    Private Sub bEditarDocs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bEditarDocs.Click
        ' Same order as the compressed save: selectionInRtfs fills rtfTmp before myPrevio is
        ' called.
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        mMDIParent.myPrevio()
    End Sub
#End Region

    Private Sub noRemoverRec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles noRemoverRec.Click
        If stopCmd Then Exit Sub
        ' stopCmd blocks other navigation and defrag clicks. DefragRegistros clears it only on the
        ' abort path; otherwise it is passed to defragTotalTits with the record fields. posFind is
        ' not set here and keeps its earlier value.
        stopCmd = True
        ynRemoverRec = False
        DefragRegistros()
    End Sub

    Private Sub yesRemoveRec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles yesRemoveRec.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        ynRemoverRec = True
        ' Records the note count before compacting, so the check after defragTotalTits can tell
        ' whether totTips fell below this value.
        posFind = udtAbr.totTips
        DefragRegistros()
    End Sub

    Private Sub DefragRegistros()
        If ynRemoverRec Then
            gintfilterIndex = msgBox_Desfra()
            ' A return value of 7 from msgBox_Desfra abandons the operation and releases stopCmd.
            If gintfilterIndex = 7 Then
                stopCmd = False : Exit Sub
            End If
        End If
        ' chkChgs runs before the records are rewritten.
        chkChgs()
        Me.UseWaitCursor = True
        doAbr.defragTotalTits(udtAbr.path, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.totTips, ynRemoverRec, stopCmd)
        Me.UseWaitCursor = False
        ' If the count dropped, the current note is clamped to the new last one, the statistics
        ' are refreshed and the first page is reloaded. For example, posFind 120 with totTips now
        ' 110 and atualTip 115 gives atualTip 110.
        If posFind > udtAbr.totTips Then
            If udtAbr.atualTip > udtAbr.totTips Then udtAbr.atualTip = udtAbr.totTips
            mMDIParent.my_Estatisticas()
            cboFirstListTips()
        End If
        ' The current note is reloaded in every case that reaches here, whether or not records
        ' were removed.
        getTip()
    End Sub

End Class
