' Keeps the editor's toolbar, font boxes and ruler in step with the rich-text selection, pushes
' ruler drags back into paragraph indents, runs find, replace and count over the document, and
' pages two combo lists: tips in blocks of 40 and titles in blocks of 50. The search methods share
' the lastFind cursor, the gsFindText and gsReplaceText strings and the rtfFinds flags, so
' testarPalavraInteira must run before any of them. The yStopCBOs flag mutes the selection and
' combo handlers while code changes the selection, and stopCmd stops paging and picking from
' overlapping. Picking a tip reloads the title list through cboFirstListTits.
Imports DalvoVex.eModule
Imports System.Windows.Forms
Imports caSharp

Partial Public Class mDocs
    Inherits Form

#Region " EVENTS rtbTexto "
    ''' <summary>
    ''' Skipped while yStopCBOs is set, so the many selection moves made during find and replace do
    ''' not refresh the toolbar each time. An exception anywhere in the body ends the update at that
    ''' point without a message.
    ''' </summary>
    Private Sub rtfDoc_SelectionChanged(sender As Object, e As EventArgs) Handles rtfDoc.SelectionChanged
        If yStopCBOs Then Exit Sub
        Try
            'Find the current text alignment, and update the ToolBar's state
            If rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False

            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = True
                bAlignRight.Checked = False
                bJustify.Checked = False

            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = False
                bAlignRight.Checked = True
                bJustify.Checked = False

            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True

            Else
                bAlignLeft.Checked = True         'este surge a defini qd o alinhamento não difere numa selecção com diferentes alinhamentos
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            End If

            'If the selection has any tabs set, show them in the RulerCtrl 
            rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

            'Determine the current font size
            Try
                ' Convert.ToInt32 rounds the point size to the nearest whole number, and halves go
                ' to the even neighbour: 10.5 shows 10 and 11.5 shows 12. If reading the font
                ' throws, the box is blanked so it does not show a stale size.
                cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString
            Catch
                cboFontSize.Text = Nothing
            End Try

            'Determine the current font name
            Try
                cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch
                cboFontName.Text = Nothing
            End Try

            'Determine which styles are enabled based on the current font setting
            If cboFontName.Text <> "" Then
                Dim font As New FontFamily(cboFontName.Text)
                If font.IsStyleAvailable(FontStyle.Bold) Then
                    btnBold.Enabled = True
                    btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    btnBold.Enabled = False
                    btnBold.Checked = False
                End If
                If font.IsStyleAvailable(FontStyle.Italic) Then
                    btnItalic.Enabled = True
                    btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    btnItalic.Enabled = False
                    btnItalic.Checked = False
                End If
                If font.IsStyleAvailable(FontStyle.Underline) Then
                    btnUnderline.Enabled = True
                    btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    btnUnderline.Enabled = False
                    btnUnderline.Checked = False
                End If
                If font.IsStyleAvailable(FontStyle.Strikeout) Then
                    btnStrikeThrough.Enabled = True
                    btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    btnStrikeThrough.Enabled = False
                    btnStrikeThrough.Checked = False
                End If
                font.Dispose()
            Else
                ' With no font name, the style buttons are only unchecked, so each keeps whatever
                ' Enabled state it had before.
                btnBold.Checked = False
                btnItalic.Checked = False
                btnUnderline.Checked = False
                btnStrikeThrough.Checked = False
            End If


            'If there's no selection (just typing), ignore: 
            'this will cause some flicker and slow down the response time otherwise
            If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then

                'Update the Left, LeftHanging and Right indent controls on the ruler
                rulerDoc.LeftIndent = CInt(Me.rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter)
                rulerDoc.LeftHangingIndent = CInt(Me.rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + rulerDoc.LeftIndent
                rulerDoc.RightIndent = CInt(Me.rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter)
            End If

            ' Only Bullet, Numbered and Custom light a button, and Custom counts as numbered.
            ' Lettered and cased-numbered lists leave both buttons off.
            Select Case rtfDoc.SelectionListType.Type
                Case ExtendedRichTextBox.ParaListStyle.ListType.None
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = True
                Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
            End Select

            rtfDoc.UpdateObjects()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicked link text is handed unchanged to eModule.site_to.
    ''' </summary>
    Private Sub rtfDoc_LinkClicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        eModule.site_to(e.LinkText)
    End Sub
#End Region

#Region " rtbTexto KEYS: cntrl + -"
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown
        If yStopCBOs Then Exit Sub

        If e.Control AndAlso e.KeyCode = Keys.B Then    'control+b
            btnBold.PerformClick()
        End If

        If e.Control AndAlso e.KeyCode = Keys.I Then    'control+i
            btnItalic.PerformClick()
            e.SuppressKeyPress = True
        End If

        If e.Control AndAlso e.KeyCode = Keys.U Then    'control+u
            btnUnderline.PerformClick()
        End If
    End Sub
#End Region

#Region " EVENTS rulerDoc "
    ''' <summary>
    ''' The two event arguments are ignored, and the current ruler properties are read instead. This
    ''' undoes the conversion made in the selection handler: millimetres times DotsPerMillimeter
    ''' gives pixels, and the hanging indent is stored relative to the left indent. For example,
    ''' with 4 dots per mm, a left indent of 10 mm and a hanging indent of 15 mm give
    ''' SelectionIndent 40 and SelectionHangingIndent 60 - 40 = 20.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(ByVal LeftIndent As Integer, ByVal HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        'The margin has changed on the ruler, set the corresponding 
        'indentation on the text
        Me.rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Me.rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub

    ''' <summary>
    ''' Only the hanging indent is rewritten here. Its value is still computed against the current
    ''' left indent, because the text box stores it relative to that indent.
    ''' </summary>
    Private Sub rulerDoc_LeftHangingIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            'The margin is changing due to dragging - display the new position immediately
            Me.rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moving the left indent also rewrites the hanging indent. Because the text box stores the
    ''' hanging indent relative to the left indent, leaving it alone would shift where the hanging
    ''' line sits.
    ''' </summary>
    Private Sub rulerDoc_LeftIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            'The margin is changing due to dragging - display the new position immediately
            Me.rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            Me.rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_RightIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            'The margin is changing due to dragging - display the new position immediately
            Me.rtfDoc.SelectionRightIndent = CInt(rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " BackColor (Inicio) Document "
    ''' <summary>
    ''' The start-up background colour is copied into the document's colour setting and then applied
    ''' to the text box from that setting.
    ''' </summary>
    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            My.Settings.rtfDoc_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfDoc_BackColor
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Match "
    ''' <summary>
    ''' Rebuilds rtfFinds from gyMatchCase and gyWholeWord. NoHighlight is added every time. For
    ''' example, match case on and whole word off give MatchCase Or NoHighlight.
    ''' </summary>
    Private Sub Match_Case()            'é um rtfFind e nao uma pesquisa de palavras geral. rtfFinds=pesquisar string
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase Then
            rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        End If

        If gyWholeWord Then
            rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        End If

        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub
#End Region

#Region " AddMatch: Find e Subst "
    ''' <summary>
    ''' Copies both combo texts into the shared search strings. addCobs is called only for non-empty
    ''' text, because in VB a String compared with Nothing is treated as an empty string.
    ''' </summary>
    Private Sub addPesquisas()
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text

        If gsFindText <> Nothing Then addCobs(cboTxtEncontrar, gsFindText)
        If gsReplaceText <> Nothing Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

#End Region

#Region " FindAndReplace (substituição)"
    ''' <summary>
    ''' The cursor lastFind is clamped against the caret before searching. Negative becomes 0. A
    ''' cursor ahead of the caret drops back to it. A cursor behind the caret moves to one past it.
    ''' Past the end, it wraps to 0. For example, with lastFind 13, a caret at 5 gives 5, a caret at
    ''' 20 gives 21, and a caret at 13 leaves 13.
    ''' </summary>
    Private Sub FindAndReplace()
        idxJ = 0
        'since the selection length may be greater than 0, the behavior of Find and Replace changes slightly
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0

        ' In replace-all, each pass replaces one match, and the loop is capped at TextLength
        ' passes. The cursor then moves past the inserted text, so text inside a replacement is
        ' never searched again. Replacing "a" with "aa" at position 4 resumes at 6. idxJ counts
        ' the replacements.
        If gyReplaceAll Then
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else : Exit For
                End If
            Next
        ElseIf gyReplaceAll = False Then
            ' A single replace also gives the text box focus so the result is visible. It shows a
            ' message only when no match is found.
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If
        'here we are advancing the search pointer to the end of the "replaced" string,
        'so you can either replace All or replace one at a time
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(CStr(idxJ) & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub
#End Region

#Region " Procurar Ocorrencias e Total de carateres."
    ''' <summary>
    ''' Counts matches from the start of the text, ignoring the caret. udt.start holds the text
    ''' length, which serves both as the loop cap and as the character total in the message.
    ''' </summary>
    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0

        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)          'a pesquisa é feita por elementos textuais
            If lastFind >= 0 Then
                idxJ += 1
                ' The next search starts at the end of the match. A match at 10 of
                ' length 3 resumes at 13.
                lastFind += gsFindText.Length
                If lastFind > udt.start Then
                    Exit For
                End If
            Else : Exit For
            End If
        Next
        ' With text and no match, Find returns -1, so a count of 0 is still reported. With empty
        ' text the loop never runs, lastFind stays 0 and idxJ stays 0, so no message appears.
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & CStr(idxJ) & vbNewLine & "  e total de carateres: " & CStr(udt.start), MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

#End Region

#Region " Procurar"
    ''' <summary>
    ''' Unlike FindAndReplace, a cursor on either side of the caret moves to one past it. After a
    ''' match selected at 10 with length 3, lastFind is 13 but SelectionStart is 10, so the next
    ''' search starts at 11. Overlapping matches are therefore found: "aa" in "aaaa" is found at 0
    ''' and then at 1.
    ''' </summary>
    Private Sub FindNotReplace()
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0

        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)          'a pesquisa é feita por elementos textuais
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If

        ' When nothing is left to find, the caret returns to 0 and the end-of-search message from
        ' eModule is shown, so the next search starts from the top.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            eModule.msgFinalEncontrar()
        End If
    End Sub
#End Region

#Region " EVENTS procurar e substituir "
    ''' <summary>
    ''' Every search button follows the same order. First testarPalavraInteira loads the strings and
    ''' flags. Then yStopCBOs stays raised for the whole search, so the selection handler does not
    ''' run after each match.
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

        ' gyReplaceAll picks the single-replace branch in FindAndReplace.
        gyReplaceAll = False
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()

        ' gyReplaceAll picks the loop branch in FindAndReplace, which replaces every remaining
        ' match from the clamped cursor onward.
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
    ''' Each flag simply copies its check box: gyMatchCase from yesDiferenciar and gyWholeWord from
    ''' yesPalavraInteira. rtfFinds is rebuilt only after addPesquisas has stored the texts.
    ''' </summary>
    Private Sub testarPalavraInteira()
        addPesquisas()

        If yesDiferenciar.Checked = True Then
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
#End Region

#Region " EVENTS (UpTips DownTips) Document "
    ''' <summary>
    ''' A tip block runs from firstTipVisivel + 1 to totalTipsVisiveis, so the first block covers
    ''' tips 1 to 40. It stops early when udtDoc.totTips is smaller. Items read "n:: text", with n
    ''' the tip's 1-based number.
    ''' </summary>
    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 40      'bloco de 40 registos
        firstTipVisivel = 0         'primeiro valor, 0 é primeiro registo disponivel
        atualTipCBO = 1             'atual valor do cbo de inicio, p/ buscar o primeiro registo
        For idxJ = 1 To 40
            If idxJ <= udtDoc.totTips Then
                udt.cboTit = doDoc.displayTip(udtDoc.hdlTip, idxJ)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTips.Items.Add(udt.cboTit)                                       'add to Combo
            Else
                Exit For
            End If
        Next
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Refills the current block and tries to keep the earlier pick. If the earlier index equals
    ''' the new item count, the last item is selected. If the count is larger, the same index is
    ''' selected. If the block is shorter, nothing is selected. For example, index 7 in a block of 7
    ''' items selects index 6.
    ''' </summary>
    Private Sub cboRefreshTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ <= udtDoc.totTips Then
                udt.cboTit = doDoc.displayTip(udtDoc.hdlTip, idxJ)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTips.Items.Add(udt.cboTit)                                       'add to Combo
            Else
                Exit For
            End If
        Next
        '   selected item
        If cboTips.Items.Count = idxSeltTipCbo Then
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        ElseIf cboTips.Items.Count > idxSeltTipCbo Then
            cboTips.SelectedIndex = idxSeltTipCbo
        End If
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Paging only happens with at least 41 tips. Otherwise the first item is simply reselected.
    ''' Going back one block from 41–80 gives first 0 and total 40. Going back from 1–40 gives total
    ''' 0, which wraps to the last block. With 767 tips, that is first 767 - 7 = 760 and total 800,
    ''' so 761–767 are shown. With 760 tips the Mod is 0, so it steps back to 721–760.
    ''' </summary>
    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click
        If stopCmd Then Exit Sub        'is in progress...
        stopCmd = True

        chkChgs()
        If udtDoc.totTips >= 41 Then
            firstTipVisivel = totalTipsVisiveis - 80
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = udtDoc.totTips - udtDoc.totTips Mod 40         '767-7 = 760
                totalTipsVisiveis = firstTipVisivel + 40
                If firstTipVisivel = udtDoc.totTips Then            'se for divisivel, o Mod é 0 e o resultado é o total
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

    ''' <summary>
    ''' The next block starts where the current one ended. With 767 tips, the block after 761–767
    ''' has first 800, which is not below 767, so it wraps to 1–40.
    ''' </summary>
    Private Sub downTips_Click(sender As Object, e As EventArgs) Handles downTips.Click
        If stopCmd Then Exit Sub    'is in progress...
        stopCmd = True

        chkChgs()
        If udtDoc.totTips >= 41 Then
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisivel >= udtDoc.totTips Then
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

    ''' <summary>
    ''' The reset of SelectedIndex at 497 runs with yStopCBOs raised, so this handler does not fire
    ''' again. The tip number is the block's first tip plus the picked position. In block 41–80,
    ''' index 2 gives 2 + 1 + 80 - 40 = 43. yStopCBOs stays raised through getTip until
    ''' cboFirstListTits lowers it at its end.
    ''' </summary>
    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub

        udt.SelectedIndex = Me.cboTips.SelectedIndex
        stopCmd = True
        chkChgs()

        yStopCBOs = True
        cboTips.SelectedIndex = udt.SelectedIndex
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 40      'primeiro registo do bloco de 40 mais o indice seleccionado
        udtDoc.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        stopCmd = False

        getTip()
        cboFirstListTits()
    End Sub
#End Region

#Region " EVENTS (UpTits DownTits) Document "
    ''' <summary>
    ''' If the tips combo now points to a tip other than udtDoc.atualTip, for example after paging
    ''' tips without picking one, that tip is loaded first with yTitFromCBO raised. Only then is the
    ''' title worked out from the 1-based position through doDoc.atualTit_SelectedIndex and loaded
    ''' with getTit.
    ''' </summary>
    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        stopCmd = True

        udt.SelectedIndex = Me.cboTits.SelectedIndex

        chkChgs()

        If atualTipCBO <> udtDoc.atualTip Then
            udtDoc.atualTip = atualTipCBO
            yTitFromCBO = True
            stopCmd = False
            getTip()
            yTitFromCBO = False
        End If

        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        atualTitCBO = doDoc.atualTit_SelectedIndex(udtDoc.hdlTit, atualTitCBO, numNextTit_Doc, cbo_numRec_InTip_Doc, cboTits.SelectedIndex + 1, backRange_FirstTit_Doc, totalTitsVisiveis)
        udtDoc.atualTit = atualTitCBO
        idxSeltTitCbo = cboTits.SelectedIndex
        stopCmd = False

        getTit()
    End Sub

    ''' <summary>
    ''' The first line comes from doDoc.displayRefreshTit, and the record count it leaves in
    ''' numRec_InTip_Doc is copied into cbo_numRec_InTip_Doc to cap the loop. The remaining lines
    ''' come from displayTit, which is passed numNextTit_Doc, not an index. The earlier pick is
    ''' restored by the same rules as cboRefreshTips.
    ''' </summary>
    Private Sub cboRefreshTits()
        yStopCBOs = True
        udt.cboTit = doDoc.displayRefreshTit(udtDoc.hdlTit, backRange_FirstTit_Doc, numNextTit_Doc, udtDoc.hdlTip, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        cboTits.Items.Clear()
        udt.cboTit = CStr(firstTitVisivel + 1) & ":: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)               'adding First Tit 

        For idxJ = firstTitVisivel + 2 To totalTitsVisiveis
            If idxJ <= cbo_numRec_InTip_Doc Then
                udt.cboTit = doDoc.displayTit(udtDoc.hdlTit, numNextTit_Doc)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)                                   'add to Combo
            Else
                Exit For
            End If
        Next
        '   selected item
        If cboTits.Items.Count = idxSeltTitCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTitCbo Then
            cboTits.SelectedIndex = idxSeltTitCbo
        End If
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' A title block holds 50 entries. doDoc.displayFirstTit returns the first title of tip
    ''' atualTipCBO and fills the record counters. backRange_FirstTit_Doc is set to the first record
    ''' so paging back can return to it. Entries 2 to 50 come from displayTit, which is passed
    ''' numNextTit_Doc, and the list stops at the tip's title count.
    ''' </summary>
    Sub cboFirstListTits()
        yStopCBOs = True
        cboTits.Items.Clear()
        totalTitsVisiveis = 50
        firstTitVisivel = 0
        udt.cboTit = doDoc.displayFirstTit(udtDoc.hdlTip, udtDoc.hdlTit, atualTipCBO _
                                                , numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        backRange_FirstTit_Doc = numFirstTit_Doc

        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)               'adding First Tit 

        For idxJ = 2 To totalTitsVisiveis
            If idxJ <= cbo_numRec_InTip_Doc Then
                udt.cboTit = doDoc.displayTit(udtDoc.hdlTit, numNextTit_Doc)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)                                   'add to Combo
            Else
                Exit For
            End If
        Next

        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Paging only happens when the tip has at least 51 titles. doDoc.btnUp_indexBack supplies the
    ''' new backRange_FirstTit_Doc. If the block it leaves is the first one, numNextTit_Doc restarts
    ''' at the tip's first title before C1 redraws the list.
    ''' </summary>
    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        If cbo_numRec_InTip_Doc >= 51 Then
            backRange_FirstTit_Doc = doDoc.btnUp_indexBack(udtDoc.hdlTit, totalTitsVisiveis, firstTitVisivel, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc)

            If firstTitVisivel = 0 Then
                numNextTit_Doc = numFirstTit_Doc        'This resets it for the first move to the back
            End If

            C1()
        End If

        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Redraws the current block from wherever numNextTit_Doc stands, recording that start in
    ''' backRange_FirstTit_Doc first. Labels run from firstTitVisivel + 1 and stop at the title
    ''' count. Unlike cboRefreshTits, no pick is restored here; callers select index 0 afterwards.
    ''' </summary>
    Private Sub C1()
        yStopCBOs = True
        cboTits.Items.Clear()
        backRange_FirstTit_Doc = numNextTit_Doc
        For idxJ = firstTitVisivel + 1 To totalTitsVisiveis
            If idxJ <= cbo_numRec_InTip_Doc Then
                udt.cboTit = doDoc.displayTit(udtDoc.hdlTit, numNextTit_Doc)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)                                   'add to Combo
            Else
                Exit For
            End If
        Next
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' The next block continues from where the previous fetch left numNextTit_Doc. With 120 titles,
    ''' the blocks go 1–50, 51–100 and 101–120. The next block would then start at 150, which is not
    ''' below 120, so it wraps to 1–50 and the cursor returns to the first title.
    ''' </summary>
    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        If cbo_numRec_InTip_Doc >= 51 Then
            firstTitVisivel = totalTitsVisiveis
            totalTitsVisiveis += 50
            If firstTitVisivel >= cbo_numRec_InTip_Doc Then
                firstTitVisivel = 0
                totalTitsVisiveis = 50
                numNextTit_Doc = numFirstTit_Doc        'This resets it to the first record when wrapping around
            End If
            C1()
        End If

        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub
#End Region

End Class
