' Adds to the mColecoes form the handlers for its entry combo box, background colour, date and
' time insertion, toolbar buttons and find and replace over rtfDoc. The entry combo shows a window
' of at most 50 entries, bounded by firstTipVisivel and totalTipsVisiveis. cboFirstListTips sets
' that window, UpTits and downTits move it, and cboRefreshTips redraws it. The flags yStopCBOs and
' stopCmd are raised while code changes the combo or runs a search, so SelectedIndexChanged
' handlers ignore the events this causes. Search buttons first call testarPalavraInteira, which
' builds rtfFinds, and then a find routine; the find routines share the position lastFind between
' clicks.
Imports GreatMark

Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form

#Region "Variaveis"

#End Region

#Region "Methodos für toda"
    ''' <summary>
    ''' Stores the colour GetColor returns for the current back colour in settings, then applies it;
    ''' any exception is swallowed silently.
    ''' </summary>
    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
        Try
            My.Settings.rtfCol_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfCol_BackColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the background to inicio_BackColor and keeps rtfCol_BackColor in step with it.
    ''' </summary>
    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            My.Settings.rtfCol_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfCol_BackColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the window to entries 1 to 50 and fills cboTits with items formatted as number, "::"
    ''' and the text from doAce.displayTip.
    ''' </summary>
    Private Sub cboFirstListTips()

        ' Raised so that clearing and refilling the list does not run
        ' cboTits_SelectedIndexChanged.
        yStopCBOs = True
        cboTits.Items.Clear()

        totalTipsVisiveis = 50
        firstTipVisivel = 0

        atualTipCBO = 1
        ' Lists at most the first 50 entries. With zero entries the list stays empty, and no
        ' item is selected.
        For idxJ = 1 To clone_TotalTits
            If idxJ > 50 Then
                Exit For
            Else
                udt.cboTit = doAce.displayTip(clone_HdlTit, idxJ, selAcervo)
                udt.cboTit = CStr(idxJ) & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)
            End If
        Next
        If cboTits.Items.Count > 0 Then cboTits.SelectedIndex = 0
        ' Remembers the position, or -1 for an empty list, for cboRefreshTips to restore.
        idxSeltTipCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Redraws entries firstTipVisivel+1 to totalTipsVisiveis, stopping at clone_TotalTits, so the
    ''' last page may be short.
    ''' </summary>
    Private Sub cboRefreshTips()

        yStopCBOs = True
        cboTits.Items.Clear()

        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ > clone_TotalTits Then
                Exit For
            Else
                udt.cboTit = doAce.displayTip(clone_HdlTit, idxJ, selAcervo)
                udt.cboTit = CStr(idxJ) & ":: " & udt.cboTit
                cboTits.Items.Add(udt.cboTit)
            End If
        Next
        ' Keeps the previous position where it fits and otherwise leaves nothing selected. For
        ' example, the window 101..150 with 120 entries gives 20 items: a remembered 20 selects
        ' index 19, and a remembered 30 selects none.
        If cboTits.Items.Count = idxSeltTipCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTipCbo Then
            cboTits.SelectedIndex = idxSeltTipCbo
        End If

        yStopCBOs = False
    End Sub

    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged

        If stopCmd = True Then Exit Sub
        If yStopCBOs = True Then Exit Sub

        ' The index is saved before chkChgs and written back afterwards with yStopCBOs raised, so
        ' the user's pick survives without this handler firing again.
        udt.SelectedIndex = cboTits.SelectedIndex

        stopCmd = True


        chkChgs()

        yStopCBOs = True

        cboTits.SelectedIndex = udt.SelectedIndex
        ' Turns the page position into the entry number. With the window 51..100,
        ' totalTipsVisiveis is 100, so index 4 gives 4 + 1 + 50 = 55.
        atualTipCBO = cboTits.SelectedIndex + 1 + (totalTipsVisiveis - 50)
        clone_AtualTit = atualTipCBO

        idxSeltTipCbo = cboTits.SelectedIndex

        stopCmd = False

        getTip()
    End Sub

    ''' <summary>
    ''' Moves back one page and wraps from the first page to the last; with 50 or fewer entries only
    ''' the first item is reselected.
    ''' </summary>
    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click

        If stopCmd = True Then Exit Sub
        stopCmd = True

        chkChgs()

        If clone_TotalTits < 51 Then
        Else
            ' From 51..100 this gives 0 and 50, i.e. entries 1..50. From 1..50 it gives a last
            ' value of 0, which triggers the wrap below.
            firstTipVisivel = totalTipsVisiveis - 100
            totalTipsVisiveis -= 50
            If totalTipsVisiveis < 1 Then
                ' With 120 entries the wrap shows 101..120. With 150 entries the start would equal
                ' the total and show nothing, so both values step back to 101..150.
                firstTipVisivel = clone_TotalTits - (clone_TotalTits Mod 50)
                totalTipsVisiveis = (firstTipVisivel) + 50
                If firstTipVisivel = clone_TotalTits Then
                    totalTipsVisiveis -= 50
                    firstTipVisivel -= 50
                End If
            End If
            cboRefreshTips()
        End If

        yStopCBOs = True

        ' Both page buttons select the first item of the new page with the handler suppressed, so
        ' no entry is loaded.
        cboTits.SelectedIndex = 0
        idxSeltTipCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False

    End Sub

    ''' <summary>
    ''' Moves forward one page and wraps to 1..50 once the new start reaches the total. With 120
    ''' entries, 101..150 wraps because 150 is not below 120.
    ''' </summary>
    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click

        If stopCmd = True Then Exit Sub
        stopCmd = True

        chkChgs()

        If clone_TotalTits < 51 Then
        Else
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 50
            If firstTipVisivel >= clone_TotalTits Then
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
    ''' Rebuilds the list on each opening so the samples show the current time in the current
    ''' culture. Selecting the prompt at index 0 inserts nothing.
    ''' </summary>
    Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
        cmbDateTimeFormats.Items.Clear()

        cmbDateTimeFormats.Items.Add("Selecione o formato")

        ' Standard .NET specifiers: long date, full date with short or long time, general with
        ' short or long time, month and day, short time, long time.
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("D"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("f"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("F"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("g"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("G"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("m"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("t"))
        cmbDateTimeFormats.Items.Add(Date.Now.ToString("T"))

        cmbDateTimeFormats.SelectedIndex = 0
    End Sub

    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub

        ' Replaces the selection in rtfDoc, or inserts at the caret, the chosen text plus a space.
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()
    End Sub

#End Region

#Region "Methodos ao abrir Coleccao"

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Clears the temporary rich text on cxLogin before myPrevio runs.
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

#End Region

#Region "Finds"
    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        ' Shows or hides the find and replace panel.
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    Private Sub Match_Case()

        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        ' NoHighlight is always added; the callers select each found range themselves.
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight

    End Sub

    ''' <summary>
    ''' Copies both combo texts into the shared strings and adds each non-empty one to its combo
    ''' through addCobs.
    ''' </summary>
    Private Sub addPesquisas()
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text
        If Not gsFindText = vbNullString Then addCobs(cboTxtEncontrar, gsFindText)
        If Not gsReplaceText = vbNullString Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

    Private Sub FindAndReplace()
        idxJ = 0
        ' Aligns the start with the caret: a value ahead of it is pulled back to it, one behind it
        ' moves one past it, and one beyond the text restarts at 0.
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0

        If gyReplaceAll = True Then
            ' The bound is read once at loop start, which caps replacements at the original text
            ' length.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' Resuming after the inserted text stops the replacement from being matched
                    ' again. For "abab", "a" to "xy": 0 gives "xybab" and restart 2, 3 gives
                    ' "xybxyb" and restart 5, then -1 with count 2.
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next
        ElseIf gyReplaceAll = False Then
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If
        ' The count message appears only when the last Find returned -1, and the caret is reset to
        ' 0 so the next search starts from the top.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(CStr(idxJ) & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Counts matches from position 0 without editing; advancing by the search length makes them
    ''' non-overlapping, so "aa" in "aaaa" counts 2, not 3.
    ''' </summary>
    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0
        udt.start = rtfDoc.TextLength

        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1
                lastFind += gsFindText.Length
                If lastFind > udt.start Then Exit For
            Else
                Exit For
            End If
        Next
        ' udt.start holds the text length taken before the loop.
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & CStr(idxJ) & vbNewLine &
                    "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Unlike FindAndReplace, a start ahead of the caret also moves to one past it.
    ''' </summary>
    Private Sub FindNotReplace()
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
        ' The -1 left in lastFind becomes 0 on the next click, so the search wraps to the top.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub

    ''' <summary>
    ''' Every search button refreshes the options and history first, then runs its routine with
    ''' yStopCBOs raised.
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
        ' False makes FindAndReplace replace only the next match.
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
    ''' Maps the two checkboxes onto gyMatchCase and gyWholeWord. Match_Case must run last because
    ''' it builds rtfFinds from these flags.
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
#End Region

End Class
