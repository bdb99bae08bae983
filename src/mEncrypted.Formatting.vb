' Connects the toolbar, ruler, find box and tip list of the mEncrypted form to the rtfDoc rich
' text editor. Toolbar clicks write character, paragraph and list formatting to the current
' selection, and rtfDoc_SelectionChanged reads that formatting back to set the buttons, font boxes
' and ruler. Ruler drags convert millimetres back to device units for the selection. The find and
' replace routines share lastFind, rtfFinds and the gs/gy search globals, and they must run after
' testarPalavraInteira has filled them. The shared yStopCBOs flag is set around programmatic
' changes so the selection and combo handlers ignore the events those changes raise.
Imports DalvoVex.eModule
Imports caBasic

Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form

#Region "rich Controll cmds"
    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
        Try
            ' Works as a toggle. It reads the selection's strikeout, flips it and writes the
            ' edited style back through SelectionCharStyle so the selection receives it. Any
            ' exception is swallowed, which leaves both the button and the text unchanged.
            If rtfDoc.SelectionCharStyle.Strikeout Then
                btnStrikeThrough.Checked = False
                Dim x = rtfDoc.SelectionCharStyle
                x.Strikeout = False
                rtfDoc.SelectionCharStyle = x
            Else
                btnStrikeThrough.Checked = True
                Dim x = rtfDoc.SelectionCharStyle
                x.Strikeout = True
                rtfDoc.SelectionCharStyle = x
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub bAlignLeft_Click(sender As Object, e As EventArgs) Handles bAlignLeft.Click
        ' The four alignment buttons act as a radio group: each handler sets its alignment and
        ' checks only its own button.
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left
        bAlignLeft.Checked = True
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = True
        bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
        bAlignLeft.Checked = False
        bAlignRight.Checked = True
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = True
    End Sub
    Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) Handles btnNumberedList.Click
        Try
            ' When already checked, both list buttons clear and the selection gets None
            ' with style NoNumber. Otherwise it gets Numbered with style Period.
            If btnNumberedList.Checked Then
                ' Both list buttons are cleared on every path, so at most one of them is ever
                ' checked after a click.
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle

                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                rtfDoc.SelectionListType = lstStyle
            Else
                btnBulletedList.Checked = False
                btnNumberedList.Checked = True
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle

                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lstStyle
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) Handles btnBulletedList.Click
        Try
            ' Clicking a checked bullet button sets the list type to None.
            If btnBulletedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle

                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                ' Turning the list off here pairs None with Period, whereas the numbered handler
                ' pairs None with NoNumber.
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lstStyle
            Else
                btnBulletedList.Checked = True
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle

                ' A bulleted list pairs Bullet with NoNumber, so no numbering suffix is applied.
                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                rtfDoc.SelectionListType = lstStyle

            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        ' The clicked link text is passed unchanged to eModule.site_to.
        eModule.site_to(e.LinkText)
    End Sub
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown

        ' This exits while find, replace or list refresh code is moving the selection, so those
        ' programmatic changes do not trigger shortcuts.
        If yStopCBOs Then Exit Sub
        If (e.Control AndAlso (e.KeyCode = Keys.B)) Then
            Me.btnBold.PerformClick()
        End If

        If (e.Control AndAlso (e.KeyCode = Keys.I)) Then
            Me.btnItalic.PerformClick()
            e.SuppressKeyPress = True
        End If

        If (e.Control AndAlso (e.KeyCode = Keys.U)) Then
            Me.btnUnderline.PerformClick()
        End If
    End Sub

    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs Then Exit Sub
        ' On a right click over a selected embedded object, a message box shows the Width of the
        ' selected object's sizel value.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            If (rtfDoc.SelectionType = System.Windows.Forms.RichTextBoxSelectionTypes.Object OrElse
                rtfDoc.SelectionType = System.Windows.Forms.RichTextBoxSelectionTypes.MultiObject) Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject().sizel.Width))
            End If
        End If
    End Sub

    Private Sub rtfDoc_SelectionChanged(sender As Object, e As EventArgs) Handles rtfDoc.SelectionChanged
        ' This skips the whole refresh while yStopCBOs is set, for example when find selects a
        ' match, so the toolbar is not rebuilt for each intermediate selection.
        If yStopCBOs Then Exit Sub
        Try
            'Aligns etc...
            If (rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left) Then
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf (rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center) Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = True
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf (rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right) Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = False
                bAlignRight.Checked = True
                bJustify.Checked = False
            ElseIf (rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify) Then
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            Else
                ' Any alignment that is not one of the four known values is shown as left aligned.
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            End If

            'tabs
            rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

            'cboFontSize
            Try
                ' The size is rounded to a whole number, so 10.5 pt shows as 10 or 11 as
                ' Convert.ToInt32 rounds. If reading the font throws, for example on a selection
                ' with mixed fonts, the box is cleared instead.
                Me.cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString()
            Catch
                Me.cboFontSize.Text = Nothing
            End Try

            'cboFontName
            Try
                Me.cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch
                Me.cboFontName.Text = Nothing
            End Try

            ' An empty name means no single font was found. In that case all four style buttons
            ' are unchecked and keep their current Enabled state.
            If (Not (cboFontName.Text = "")) Then
                ' The family decides which style buttons can be used. A style the font lacks
                ' disables its button and shows it unchecked, whatever the selection holds.
                Dim fm As New FontFamily(cboFontName.Text)
                'btnBold
                If fm.IsStyleAvailable(FontStyle.Bold) Then
                    Me.btnBold.Enabled = True
                    Me.btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    Me.btnBold.Enabled = False
                    Me.btnBold.Checked = False
                End If
                'btnItalic
                If fm.IsStyleAvailable(FontStyle.Italic) Then
                    Me.btnItalic.Enabled = True
                    Me.btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    Me.btnItalic.Enabled = False
                    Me.btnItalic.Checked = False
                End If
                'btnUnderline
                If fm.IsStyleAvailable(FontStyle.Underline) Then
                    Me.btnUnderline.Enabled = True
                    Me.btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    Me.btnUnderline.Enabled = False
                    Me.btnUnderline.Checked = False
                End If
                ' btnStrikeThrough
                If fm.IsStyleAvailable(FontStyle.Strikeout) Then
                    Me.btnStrikeThrough.Enabled = True
                    Me.btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    Me.btnStrikeThrough.Enabled = False
                    Me.btnStrikeThrough.Checked = False
                End If

                ' The family is disposed on this path only. If a FontFamily member throws, the
                ' outer Catch skips this line.
                fm.Dispose()
            Else
                btnBold.Checked = False
                btnItalic.Checked = False
                btnUnderline.Checked = False
                btnStrikeThrough.Checked = False
            End If

            ' The ruler is updated only when the selection is shorter than the text length minus
            ' one, so selecting the whole document leaves the ruler as it was.
            If (rtfDoc.SelectionLength < rtfDoc.TextLength - 1) Then
                ' Device units become millimetres by dividing by DotsPerMillimeter. The rich text
                ' hanging indent is relative to the left indent, while the ruler holds it as an
                ' absolute position, so the left indent is added. With 4 dots/mm, SelectionIndent
                ' 40 and hanging 20, this gives LeftIndent 10 and LeftHangingIndent 5 + 10 = 15.
                rulerDoc.LeftIndent = rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter
                rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + rulerDoc.LeftIndent
                rulerDoc.RightIndent = rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter
            End If

            ' Only bullet, numbered and custom lists check a button. Every other list type
            ' leaves both unchecked.
            Select Case rtfDoc.SelectionListType.Type
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter : btnNumberedList.Checked = False
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter : btnNumberedList.Checked = False
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman : btnNumberedList.Checked = False
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman : btnNumberedList.Checked = False
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = True
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False
                Case caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Custom
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False
            End Select

            rtfDoc.UpdateObjects()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' This reverses the conversion in rtfDoc_SelectionChanged. Millimetres are multiplied back
        ' into device units, and the hanging indent is made relative again: with 4 dots/mm, 15*4 -
        ' 10*4 = 20.
        rtfDoc.SelectionIndent = rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub
    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            ' Only the hanging indent changes here, but it is still computed against the current
            ' left indent, because rtfDoc stores it relative to that indent.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            ' Moving the left indent also rewrites the hanging indent, so the hanging marker's
            ' absolute ruler position is kept.
            rtfDoc.SelectionIndent = rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            rtfDoc.SelectionRightIndent = rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontName.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        Try
            ' Only user changes in the focused box are applied. The Text assignments made in
            ' rtfDoc_SelectionChanged do not re-apply the font.
            If Not (Me.cboFontName.Focused) Then Exit Sub
            ' The font is built from both boxes. A size that is not numeric throws and is caught,
            ' so nothing is applied.
            rtfDoc.SelectionFont2 = New Font(Me.cboFontName.Text, Convert.ToInt32(Me.cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        Try
            If Not (Me.cboFontSize.Focused) Then Exit Sub
            ' Same rule as the font name box: the change is applied only while the box has focus,
            ' and a failed conversion is ignored.
            rtfDoc.SelectionFont2 = New Font(Me.cboFontName.Text, Convert.ToInt32(Me.cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub


    Private Sub putsWrapDoc()
        ' The chosen wrap mode is kept in ynWrapDoc and then copied to the editor, so both menu
        ' handlers share this one apply step.
        rtfDoc.WordWrap = ynWrapDoc
    End Sub
    Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click
        ynWrapDoc = True
        WordWrapTrue.Checked = True
        WordWrapFalse.Checked = False
        putsWrapDoc()
    End Sub

    Private Sub WordWrapFalse_Click(sender As Object, e As EventArgs) Handles WordWrapFalse.Click
        ynWrapDoc = False
        WordWrapTrue.Checked = False
        WordWrapFalse.Checked = True

        putsWrapDoc()
    End Sub
    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            ' The rtfCif_BackColor setting is first overwritten with the inicio_BackColor value
            ' and then applied as the editor background.
            My.Settings.rtfCif_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfCif_BackColor
        Catch ex As Exception
        End Try
    End Sub

#Region "Finds and Replaces..."

    Private Sub Match_Case()
        ' The flags are rebuilt from scratch each time. MatchCase and WholeWord follow the gy
        ' flags, and NoHighlight is always added.
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub

    Private Sub addPesquisas()
        ' The current box texts become the search globals. Each one is passed to addCobs only when
        ' it is not empty.
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text
        If gsFindText <> Nothing Then addCobs(cboTxtEncontrar, gsFindText)
        If gsReplaceText <> Nothing Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

    Private Sub FindAndReplace()
        ' idxJ counts the replacements made by this call and is shown in the final message.
        idxJ = 0
        ' Normalises the start position against the caret. If lastFind is past the caret it moves
        ' back to the caret, and if it is before it moves to one past the caret. For example, with
        ' the caret at 5, lastFind 10 becomes 5 and lastFind 3 becomes 6. A value beyond the text
        ' wraps to 0.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        If gyReplaceAll Then
            ' The loop runs at most TextLength times, and it exits as soon as Find returns -1.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If Not (lastFind < 0) Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' Searching resumes after the inserted text, so a replacement that contains
                    ' the search text is not matched again.
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next
        ElseIf Not gyReplaceAll Then
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If Not (lastFind < 0) Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If
        ' The message and the caret reset happen only when the last Find returned -1, meaning the
        ' search ran out of matches.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(CStr(idxJ) + " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0
        ' The text length is kept in udt.start. It serves as the loop bound, as the end limit and
        ' as the character total in the message.
        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If Not (lastFind < 0) Then
                idxJ += 1
                ' Counting resumes at the end of each match, so overlapping
                ' occurrences are not counted.
                lastFind += gsFindText.Length
                ' With text "aaaa" and search "aa", matches are found at 0 and 2, lastFind reaches
                ' 4, and the next Find returns -1, so the count is 2.
                If lastFind > udt.start Then Exit For
            Else
                Exit For
            End If
        Next
        ' The message is shown when the search ran out of matches or when at least one match was
        ' counted.
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " + CStr(idxJ) + vbCrLf + "  e total de carateres: " + CStr(udt.start), MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindNotReplace()
        If lastFind < 0 Then lastFind = 0
        ' Unlike FindAndReplace, both branches restart one past the caret. A caret sitting on a
        ' previous match therefore moves on to the next occurrence instead of finding the same one
        ' again.
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If Not (lastFind < 0) Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            ' lastFind moves past the match, and the selection shows it. The next call restarts
            ' from the caret anyway.
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        ' When no match is found, the caret returns to 0 and msgFinalEncontrar is called.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub

    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click

        ' Every find button follows the same order: refresh the search globals and flags, block
        ' the selection handlers, run the search, then unblock.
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
        ' gyReplaceAll picks the branch in FindAndReplace. Here it is one replacement per click,
        ' while substituirTudo sets it to True.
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
    ''' Copies the box texts and maps the two check boxes onto gyMatchCase and gyWholeWord. It then
    ''' rebuilds rtfFinds, so this must run before any Find call.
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
        Else 'is case insensitive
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

#Region "cboTips"


    ''' <summary>
    ''' Shows the first page: up to 40 tips numbered from 1, or fewer when totTips is smaller, each
    ''' prefixed "n:: ", with the first one selected.
    ''' </summary>
    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        ' Paging state: firstTipVisivel is the count of tips before the page, and
        ' totalTipsVisiveis is the number of the last tip on the page. Page 1 is therefore 0 and
        ' 40.
        totalTipsVisiveis = 40
        firstTipVisivel = 0
        atualTipCBO = 1
        For idxJ = 1 To 40
            If idxJ <= udtCif.totTips Then
                udt.cboTit = doCif.displayTip(udtCif.hdlTip, idxJ)
                udt.cboTit = CStr(idxJ) + ":: " + udt.cboTit
                cboTips.Items.Add(udt.cboTit)
            Else
                Exit For
            End If
        Next
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
    End Sub
    Private Sub cboRefreshTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        ' Lists tips firstTipVisivel+1 through totalTipsVisiveis and stops at totTips. With 95
        ' tips and bounds 80 and 120, it lists 81 to 95.
        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ <= udtCif.totTips Then
                udt.cboTit = doCif.displayTip(udtCif.hdlTip, idxJ)
                udt.cboTit = CStr(idxJ) + ":: " + udt.cboTit
                cboTips.Items.Add(udt.cboTit)
            Else
                Exit For
            End If
        Next
        ' Tries to keep the previous position. If the old index equals the new item count, the
        ' last item is selected. If the old index is still inside the list, it is kept. Otherwise
        ' the selection is left as Clear set it.
        If cboTips.Items.Count = idxSeltTipCbo Then
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        ElseIf cboTips.Items.Count > idxSeltTipCbo Then
            cboTips.SelectedIndex = idxSeltTipCbo
        End If
        yStopCBOs = False
    End Sub

    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click
        ' stopCmd blocks re-entry while a page change or a tip switch is in progress. chkChgs runs
        ' before the page moves.
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        ' Paging happens only when there are 41 or more tips, since a single page holds 40.
        If Not (udtCif.totTips < 41) Then
            ' This steps back one page. With 95 tips, page 41 to 80 goes to 1 to 40. From page 1
            ' the bound drops below 1 and wraps to the last partial page: 95 - 95 Mod 40 = 80,
            ' giving 81 to 120 (shown as 81 to 95).
            firstTipVisivel = totalTipsVisiveis - 2 * 40
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = udtCif.totTips - udtCif.totTips Mod 40
                totalTipsVisiveis = firstTipVisivel + 40
                ' When totTips is an exact multiple of 40, the computed page would start past the
                ' end. For example, 80 tips gives 80, so the code backs up to 41 to 80.
                If firstTipVisivel = udtCif.totTips Then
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
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If Not (udtCif.totTips < 41) Then
            ' This steps forward one page and wraps to page 1 when the new start reaches totTips.
            ' With 95 tips, 81 to 120 becomes 121 to 160, and 120 >= 95 wraps to 1 to 40.
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisivel >= udtCif.totTips Then
                firstTipVisivel = 0
                totalTipsVisiveis = 40
            End If

            cboRefreshTips()
        End If
        ' The first item of the new page is selected with yStopCBOs set, so
        ' cboTips_SelectedIndexChanged does not load a tip during paging.
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged

        If stopCmd Then Exit Sub

        If yStopCBOs Then Exit Sub
        ' The clicked index is saved before chkChgs and restored afterwards with yStopCBOs set, so
        ' the restore does not re-enter this handler.
        udt.SelectedIndex = cboTips.SelectedIndex
        stopCmd = True
        chkChgs()
        yStopCBOs = True
        cboTips.SelectedIndex = udt.SelectedIndex
        ' Converts the page index to a tip number, using totalTipsVisiveis - 40 as the page
        ' offset. On page 41 to 80, index 2 gives 2 + 1 + 80 - 40 = 43.
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 40
        udtCif.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        stopCmd = False
        ' stopCmd is cleared before getTip and cboFirstListTits run, so those calls are not
        ' blocked by it.
        getTip()
        cboFirstListTits()
    End Sub

#End Region

End Class
