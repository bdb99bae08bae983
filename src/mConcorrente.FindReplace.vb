' Handles several parts of the form. A title combo shows the current tip's records in pages of 50;
' it is filled through doCon calls that share the cursor fields numNextTit_Doc,
' backRange_FirstTit_Doc and cbo_numRec_InTip_Doc, and the handle udtCon.hdlTit. A menu inserts
' the current date or time into rtfDoc. Find, replace, replace-all and count act on rtfDoc with
' RichTextBoxFinds options built from two check boxes, and lastFind carries the search position
' from one click to the next. Colour, word wrap and undo routing by tab and focus complete the
' file. While code changes controls itself, stopCmd and yStopCBOs are set so that event handlers
' return early.
Imports System.Drawing.Printing
Imports System.Management
Imports caSharp.xTralControls
Imports GreatMark.cbCon

Partial Public Class mConcorrente
    Inherits Form

#Region " Concorrente Tits Combos "

#Region " OnChanged Methods "

    ''' <summary>
    ''' stopCmd guards against re-entry while this handler or a page button is working, and
    ''' yStopCBOs is set whenever code fills or reselects the combo, so programmatic index changes
    ''' are ignored here.
    ''' </summary>
    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd Then Exit Sub

        If yStopCBOs = True Then Exit Sub

        ' Set data sent to other forms and objects
        stopCmd = True

        ' Saves the user's choice in udt before chkChgs and getTip run, so it can be put back into
        ' the combo afterwards.
        udt.SelectedIndex = cboTits.SelectedIndex
        chkChgs()

        ' Loads the newly chosen tip only when it differs from the one udtCon already holds.
        ' yTitFromCBO is raised just for the getTip call, and stopCmd is cleared so that getTip's
        ' own work is not blocked.
        If atualTipCBO <> udtCon.atualTip Then
            udtCon.atualTip = atualTipCBO
            yTitFromCBO = True
            stopCmd = False
            getTip()
            yTitFromCBO = False
        End If

        ' Load the appropriate sequence of records for the title selected in the Title popup (and update the popup)
        yStopCBOs = True

        ' Restores the saved choice while yStopCBOs is set, so this assignment does not call the
        ' handler again.
        cboTits.SelectedIndex = udt.SelectedIndex

        ' Passes a one-based position within the visible block, to match the item labels. Index 0
        ' shows as "1::" on the first page.
        iAtualTitCbo = doCon.atualTit_SelectedIndex(iAtualTitCbo, numNextTit_Doc, cbo_numRec_InTip_Doc, ((cboTits.SelectedIndex + 1)), backRange_FirstTit_Doc, iTotTilsVisCbo, udtCon.hdlTit)

        udtCon.atualTit = iAtualTitCbo

        ' Remembered so that cboRefreshTits can reselect the same row after a rebuild.
        idxSeltTitCbo = cboTits.SelectedIndex

        stopCmd = False

        getTit()
    End Sub

    ''' <summary>
    ''' Rebuilds the current page after a record change. The first item comes from displayRefreshTit
    ''' and each further item from displayTit, numbered from iFirstTitVisCbo + 1.
    ''' </summary>
    Private Sub cboRefreshTits()

        ' Get the current record of the current tip
        yStopCBOs = True

        udt.cboTit = doCon.displayRefreshTit(backRange_FirstTit_Doc, numNextTit_Doc, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc, udtCon.hdlTip, udtCon.hdlTit)

        cbo_numRec_InTip_Doc = numRec_InTip_Doc

        cboTits.Items.Clear()

        udt.cboTit = (iFirstTitVisCbo + 1) & ":: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)

        ' Stops at the page end (iTotTilsVisCbo) or at the tip's record count, whichever comes
        ' first. With page 50..100 and 73 records, items 51 to 73 are listed, 23 in all.
        For idxJ = (iFirstTitVisCbo + 2) To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then
                ' Read the next title
                udt.cboTit = doCon.displayTit(numNextTit_Doc, udtCon.hdlTit)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)
            Else
                Exit For
            End If
        Next

        ' If the list now has exactly idxSeltTitCbo items (selected index 5 and 5 items, for
        ' example after one was removed), the last item, index 4, is selected. If the list is
        ' longer, the old index is kept. If it is shorter, nothing is selected.
        If cboTits.Items.Count = idxSeltTitCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTitCbo Then
            cboTits.SelectedIndex = idxSeltTitCbo
        End If

        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Fills the combo with the page set by iFirstTitVisCbo and iTotTilsVisCbo, reading forward
    ''' from numNextTit_Doc. Callers set those bounds first.
    ''' </summary>
    Private Sub C1()

        'Garante que não irá despoletar o evento a cada posição do combo
        yStopCBOs = True

        cboTits.Items.Clear()

        ' Records where this page starts reading before the loop reads further, so the page's
        ' starting point is kept in backRange_FirstTit_Doc.
        backRange_FirstTit_Doc = numNextTit_Doc

        For idxJ = (iFirstTitVisCbo + 1) To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then
                ' Read the next title
                udt.cboTit = doCon.displayTit(numNextTit_Doc, udtCon.hdlTit)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)
            Else
                Exit For
            End If
        Next

        yStopCBOs = False
    End Sub

#End Region

    ''' <summary>
    ''' Resets the combo to the first page of up to 50 titles of atualTipCBO. displayFirstTit
    ''' supplies the record count and the first, next and last positions used by the other paging
    ''' methods.
    ''' </summary>
    Public Sub cboFirstListTits()

        ' Get the first record of the current tip
        yStopCBOs = True

        cboTits.Items.Clear()

        iTotTilsVisCbo = 50
        iFirstTitVisCbo = 0

        udt.cboTit = doCon.displayFirstTit(atualTipCBO, numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc, udtCon.hdlTip, udtCon.hdlTit)

        cbo_numRec_InTip_Doc = numRec_InTip_Doc

        ' The first page starts at the tip's first title.
        backRange_FirstTit_Doc = numFirstTit_Doc

        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)

        For idxJ = 2 To iTotTilsVisCbo
            If idxJ <= cbo_numRec_InTip_Doc Then
                ' Read the next title
                udt.cboTit = doCon.displayTit(numNextTit_Doc, udtCon.hdlTit)
                udt.cboTit = idxJ & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)
            Else
                Exit For
            End If
        Next

        'A propriedade SelectedIndex tem que ser designada no fim. Não esquecer!
        cboTits.SelectedIndex = 0

        ' The selection is made while yStopCBOs is still set, so cboTits_SelectedIndexChanged
        ' ignores it. It is stored for cboRefreshTits.
        idxSeltTitCbo = cboTits.SelectedIndex

        yStopCBOs = False
        ' End getting the first records of the current tip
    End Sub

    ''' <summary>
    ''' Moves the combo to another page through btnUp_indexBack. Like the other page buttons, it
    ''' ends by selecting the first item without firing the selection handler.
    ''' </summary>
    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
        If stopCmd Then Exit Sub

        stopCmd = True

        chkChgs()

        ' Find out start record for Up Tits
        If cbo_numRec_InTip_Doc < 51 Then ' already got all records
        Else
            ' Call may be back or next up a bit
            backRange_FirstTit_Doc = doCon.btnUp_indexBack(iTotTilsVisCbo, iFirstTitVisCbo, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc, udtCon.hdlTit)

            ' On the first page, reading restarts from the tip's first title.
            If iFirstTitVisCbo = 0 Then numNextTit_Doc = numFirstTit_Doc

            C1()
        End If

        yStopCBOs = True

        ' Fist index
        cboTits.SelectedIndex = 0

        idxSeltTitCbo = cboTits.SelectedIndex

        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Moves the combo forward one page of 50 and wraps around after the last page.
    ''' </summary>
    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
        If stopCmd Then Exit Sub

        stopCmd = True

        chkChgs()

        ' Find out start record for Down Tits
        If cbo_numRec_InTip_Doc < 51 Then ' already got all records
        Else
            ' The page advances by 50: start 0 and end 50 become start 50 and end 100. With 120
            ' records, the page after 100..150 would start at 150, which is at least 120, so it
            ' goes back to 0..50 from the first title.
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

        ' Fist index
        cboTits.SelectedIndex = 0

        idxSeltTitCbo = cboTits.SelectedIndex

        yStopCBOs = False
        stopCmd = False
    End Sub
#End Region

#Region " Concorrente MenuInserir Popup "

    ''' <summary>
    ''' The list is rebuilt each time the menu opens, so the samples show the current time in the
    ''' standard .NET date/time formats for the current culture. Item 0 is only a prompt.
    ''' </summary>
    Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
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

        ' Selecting the prompt fires the change event, but the handler ignores index 0.
        cmbDateTimeFormats.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Inserts the chosen sample, followed by a space, at the caret. Any selected text is replaced.
    ''' </summary>
    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged

        If yStopCBOs = True Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub

        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()

    End Sub

#End Region

#Region " Concorrente Pesquisas, Substituições e Ocorrências "

    ''' <summary>
    ''' Copies the find and replace combo texts into the shared strings used by the search methods,
    ''' and adds each non-empty one to its combo's history through addCobs.
    ''' </summary>
    Private Sub addPesquisas()

        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text

        If gsFindText <> vbNullString Then addCobs(cboTxtEncontrar, gsFindText)
        If gsReplaceText <> vbNullString Then addCobs(cboTxtSubstitui, gsReplaceText)

    End Sub

    ''' <summary>
    ''' Replaces one match, or every match from lastFind onward, in rtfDoc and counts the
    ''' replacements in idxJ.
    ''' </summary>
    Private Sub FindAndReplace()

        idxJ = Nothing
        ' These adjustments keep the start inside 0..TextLength, which RichTextBox.Find requires.
        ' Otherwise it throws ArgumentOutOfRangeException. They also follow the caret if the user
        ' moved it.
        If lastFind < 0 Then lastFind = 0
        'Se o rtfDoc_MouseUp ou rtfDoc_KeyUp posteriormente alteraram
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        'Se substituímos a inicial e procedemos à busca na final
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then
            lastFind = 0
        End If

        If gyReplaceAll Then
            ' The loop bound only caps the iterations. The loop ends when Find returns -1.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)

                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' Searching resumes after the inserted text, so a replacement that contains
                    ' the search text is not matched again. Replacing "a" with "aa" in "a b"
                    ' resumes at 2.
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

        ' The count is reported only when the last Find returned -1, meaning no further match
        ' remains. In single mode, this happens on the click that finds nothing more.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(idxJ & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If

    End Sub

    ''' <summary>
    ''' Counts matches from the start of the text, whatever the caret position, and reports the
    ''' count with the character total held in udt.start.
    ''' </summary>
    Private Sub FindOcorrencias()

        idxJ = Nothing
        lastFind = 0

        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)

            If lastFind >= 0 Then
                idxJ += 1
                ' Moving past the whole match counts non-overlapping matches only: "aa" is found
                ' once in "aaa".
                lastFind += gsFindText.Length
                If lastFind > udt.start Then Exit For
            Else
                Exit For
            End If

        Next

        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & vbCrLf &
                   "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Selects the next match without changing text. lastFind is moved past the match, and at the
    ''' end the caret goes back to 0 and msgFinalEncontrar is shown.
    ''' </summary>
    Private Sub FindNotReplace()

        If lastFind < 0 Then lastFind = 0
        'Se o rtfDoc_MouseUp ou rtfDoc_KeyUp posteriormente alteraram
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        'Se substituímos a inicial e procedemos à busca na final
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then
            lastFind = 0
        End If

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

    ''' <summary>
    ''' Each search button follows the same order: build the options through testarPalavraInteira,
    ''' set yStopCBOs during the search, then restore the cursor.
    ''' </summary>
    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click

        Cursor.Current = Cursors.WaitCursor

        ' Must run before the search, because it refreshes gsFindText, gsReplaceText and rtfFinds.
        testarPalavraInteira()

        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click

        Cursor.Current = Cursors.WaitCursor

        testarPalavraInteira()

        'Determinar se é uma simples substituição ou tudo
        gyReplaceAll = False

        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click

        Cursor.Current = Cursors.WaitCursor

        testarPalavraInteira()

        'Determinar se é uma simples substituição ou tudo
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
    ''' Saves the search texts, then copies the match-case and whole-word check boxes into
    ''' gyMatchCase and gyWholeWord. The four branches set each flag to its box's Checked value.
    ''' Match_Case then builds the find options.
    ''' </summary>
    Private Sub testarPalavraInteira()
        addPesquisas()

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

        ' Starts from None so that options from an earlier search do not carry over. With both
        ' boxes checked, the result is MatchCase Or WholeWord Or NoHighlight.
        rtfFinds = RichTextBoxFinds.None

        If gyMatchCase = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase

        If gyWholeWord = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord

        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub

    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        ' Shows or hides the find/replace panel.
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
        ' Any exception from choosing or storing the colour is discarded. The colour dialog is
        ' opened through GetColor, starting from the selection's colour, and the chosen colour is
        ' applied as the whole control's ForeColor.
        Try
            My.Settings.rtfCon_ForeColor = GetColor(rtfDoc.SelectionColor)
            rtfDoc.ForeColor = Color.Black 'Este não necessita de guardar no settings. Promover no XmlProperty
            rtfDoc.ForeColor = My.Settings.rtfCon_ForeColor
        Catch exp As Exception
        End Try
    End Sub

    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
        Try
            ' The chosen background colour is saved in settings before being applied.
            My.Settings.rtfCon_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfCon_BackColor
        Catch exp As Exception
        End Try
    End Sub

    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            ' Only the background colour is reset, from inicio_BackColor.
            My.Settings.rtfCon_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfCon_BackColor
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two menu items act as a pair: exactly one is checked, and ynWrapDoc keeps the state that
    ''' putsWrapDoc applies.
    ''' </summary>
    Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click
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

#End Region

#Region " Botões,Menu e Menu Contextual "

    ''' <summary>
    ''' Sends Undo to the rich text box that belongs to the selected tab and has the focus. If no
    ''' listed box on that tab is focused, nothing is undone.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click

        ' In any textBox the redo and undo code has to be implemented.
        ' In the tip and tit textBox the redo and undo code belongs to this class undos.vb

        If TextTip.Focused Or TextTit.Focused Then Exit Sub
        ' Set during the undo so that handlers checking yStopCBOs ignore any changes it causes.
        yStopCBOs = True
        ' On tab 12, undo always acts on rtfDoc, whichever control has the focus.
        If tabConc.SelectedIndex = 12 Then
            rtfDoc.Undo()
        ElseIf tabConc.SelectedIndex = 0 Then      'tabRoteiro
            If Rtf1.Focused Then
                Rtf1.Undo()
            ElseIf Rtf2.Focused Then
                Rtf2.Undo()
            ElseIf Rtf3.Focused Then
                Rtf3.Undo()
            ElseIf Rtf4.Focused Then
                Rtf4.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 1 Then      'tabIdentificacao
            If Rtf5.Focused Then
                Rtf5.Undo()
            ElseIf Rtf6.Focused Then
                Rtf6.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 2 Then       'tabRegRelAut
            If Rtf7.Focused Then
                Rtf7.Undo()
            ElseIf Rtf8.Focused Then
                Rtf8.Undo()
            ElseIf Rtf9.Focused Then
                Rtf9.Undo()
            ElseIf Rtf10.Focused Then
                Rtf10.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 3 Then      'tabDadosHistoricos
            If Rtf11.Focused Then
                Rtf11.Undo()
            ElseIf Rtf12.Focused Then
                Rtf12.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 4 Then            'tabPresencaEspaco
            If Rtf13.Focused Then
                Rtf13.Undo()
            ElseIf Rtf14.Focused Then
                Rtf14.Undo()
            ElseIf Rtf15.Focused Then
                Rtf15.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 5 Then           'tabPresencaTempo
            If Rtf16.Focused Then
                Rtf16.Undo()
            ElseIf Rtf17.Focused Then
                Rtf17.Undo()
            ElseIf Rtf18.Focused Then
                Rtf18.Undo()
            ElseIf Rtf19.Focused Then
                Rtf19.Undo()
            ElseIf Rtf20.Focused Then
                Rtf20.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 6 Then           ' tabAtributos
            If Rtf21.Focused Then
                Rtf21.Undo()
            ElseIf Rtf22.Focused Then
                Rtf22.Undo()
            ElseIf Rtf23.Focused Then
                Rtf23.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 7 Then        'tabFunções
            If Rtf24.Focused Then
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
            ElseIf Rtf30.Focused Then
                Rtf30.Undo()
            ElseIf Rtf31.Focused Then
                Rtf31.Undo()
            ElseIf Rtf32.Focused Then
                Rtf32.Undo()
            ElseIf Rtf33.Focused Then
                Rtf33.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 8 Then         'tabDocumentos
            If Rtf34.Focused Then
                Rtf34.Undo()
            ElseIf Rtf35.Focused Then
                Rtf35.Undo()
            ElseIf Rtf36.Focused Then
                Rtf36.Undo()
            ElseIf Rtf37.Focused Then
                Rtf37.Undo()
            ElseIf Rtf38.Focused Then
                Rtf38.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 9 Then           'tabLocalizacoes
            If Rtf39.Focused Then
                Rtf39.Undo()
            ElseIf Rtf40.Focused Then
                Rtf40.Undo()
            ElseIf Rtf41.Focused Then
                Rtf41.Undo()
            ElseIf Rtf42.Focused Then
                Rtf42.Undo()
            ElseIf Rtf43.Focused Then
                Rtf43.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 10 Then        'tabIntroducao
            If Rtf44.Focused Then
                Rtf44.Undo()
            ElseIf Rtf45.Focused Then
                Rtf45.Undo()
            ElseIf Rtf46.Focused Then
                Rtf46.Undo()
            ElseIf Rtf47.Focused Then
                Rtf47.Undo()
            End If
        ElseIf tabConc.SelectedIndex = 11 Then        'tabPresentacao
            ' Tab 11 has a single box, so it is undone without a focus check.
            Rtf48.Undo()
        End If
        yStopCBOs = False
    End Sub

#End Region

End Class
