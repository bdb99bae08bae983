' Drives the editor's find and replace buttons over rtfDoc, pages through the two combo lists
' filled from doIlu (tips 40 per page, tits 50 per page), and inserts the current date or time in
' a chosen format. Handlers set stopCmd to block re-entry. They set yStopCBOs before changing a
' combo's items or SelectedIndex in code, so the SelectedIndexChanged handlers exit at once.
' Choosing a tip reloads its tits from the first page through cboFirstListTits. The page buttons
' rebuild a list through C1 or cboRefreshTips and then select its first item.
Imports System.IO
Imports System.Management
Imports GreatMark
Imports caSharp.cToolStripMenus
Imports caSharp

Partial Public Class mIllustrated
    Inherits System.Windows.Forms.Form

#Region "botões Find Ocorrencias & Replace and ReplaceAll"
    Private Sub FindNotReplace()
        ' Any lastFind other than SelectionStart becomes SelectionStart + 1. For example, after a
        ' match at 10 of length 4, lastFind is 14, so the next search starts at 11 and can find
        ' overlapping matches.
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        ' Starting past the end of the text wraps the search back to the beginning.
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        ' Find returns the match position, or -1 when nothing is found from lastFind onward with
        ' the rtfFinds options.
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            ' lastFind is left at the end of the match, and the next call moves it back to one
            ' past the match start.
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        ' On no match, the caret and lastFind go back to 0, so the next click searches from the
        ' top after the end message.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            lastFind = 0
            msgFinalEncontrar()
        End If
    End Sub

    ''' <summary>
    ''' Finds the next match without replacing it. The search options are refreshed from the
    ''' checkboxes first.
    ''' </summary>
    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' gyReplaceAll = False tells FindAndReplace to handle a single match.
    ''' </summary>
    Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = False
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The same path as Substituir, with gyReplaceAll = True.
    ''' </summary>
    Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = True
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Counts matches with the same option setup as the other buttons.
    ''' </summary>
    Private Sub contarMatch_Click(sender As Object, e As EventArgs) Handles contarMatch.Click
        Cursor.Current = Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindOcorrencias()
        yStopCBOs = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Records the search with addPesquisas, then copies the checkboxes into the flags: gyMatchCase
    ''' follows yesDiferenciar and gyWholeWord follows yesPalavraInteira. Match_Case runs only after
    ''' both flags are set.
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

#Region "botões Titulos correntes"
    ''' <summary>
    ''' Lists of 50 or fewer tits fit on one page, so nothing is rebuilt, but the first item is
    ''' still selected. Longer lists get a new back range from doIlu.btnUp_indexBack and are
    ''' refilled by C1.
    ''' </summary>
    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If cbo_numRec_InTip_Doc < 51 Then
        Else
            backRange_FirstTit_Doc = doIlu.btnUp_indexBack(udtIlu.hdlTit, totalTitsVisiveis, firstTitVisivel, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc)
            ' Back at the first page, reading restarts from the tip's first record.
            If firstTitVisivel = 0 Then numNextTit_Doc = numFirstTit_Doc
            C1()
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Moves the window forward by 50. With 120 records, 0–50 becomes 50–100, then 100–150. The
    ''' next press gives 150, which is not below 120, so the window wraps to 0–50 and reading
    ''' rewinds to numFirstTit_Doc.
    ''' </summary>
    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If cbo_numRec_InTip_Doc < 51 Then
        Else
            firstTitVisivel = totalTitsVisiveis
            totalTitsVisiveis += 50
            If firstTitVisivel < cbo_numRec_InTip_Doc Then
            Else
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

    ''' <summary>
    ''' Moves the tip window back by 40. From 80 it becomes 0–40. From 40 the total drops to 0, so
    ''' the window wraps to the last page: with 95 tips, first = 95 - 15 = 80 and total = 120.
    ''' </summary>
    Private Sub UpTips_Click(sender As Object, e As EventArgs) Handles UpTips.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtIlu.totTips < 41 Then
        Else
            firstTipVisivel = totalTipsVisiveis - 80
            totalTipsVisiveis -= 40
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = udtIlu.totTips - udtIlu.totTips Mod 40
                totalTipsVisiveis = firstTipVisivel + 40
                ' When totTips is an exact multiple of 40, such as 80, the wrapped page would be
                ' empty, so it steps back to 40–80.
                If firstTipVisivel = udtIlu.totTips Then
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
    ''' Moves the tip window forward by 40 and wraps to 0–40 once the start reaches totTips.
    ''' </summary>
    Private Sub downTips_Click(sender As Object, e As EventArgs) Handles downTips.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        If udtIlu.totTips < 41 Then
        Else
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 40
            If firstTipVisivel < udtIlu.totTips Then
            Else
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
#End Region

#Region "combos Tits & Tips"
    ''' <summary>
    ''' The index is saved in udt.SelectedIndex before chkChgs and written back after it. If the
    ''' combo's tip differs from udtIlu.atualTip, the tip is loaded first with yTitFromCBO set.
    ''' stopCmd is cleared before that call.
    ''' </summary>
    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        stopCmd = True
        udt.SelectedIndex = cboTits.SelectedIndex
        chkChgs()
        If atualTipCBO <> udtIlu.atualTip Then
            udtIlu.atualTip = atualTipCBO
            yTitFromCBO = True
            stopCmd = False
            getTip()
            yTitFromCBO = False
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        ' The 1-based position in the visible page is turned into the current tit by
        ' doIlu.atualTit_SelectedIndex, using the page's back range and window.
        atualTitCBO = doIlu.atualTit_SelectedIndex(udtIlu.hdlTit, atualTitCBO, numNextTit_Doc, cbo_numRec_InTip_Doc, cboTits.SelectedIndex + 1, backRange_FirstTit_Doc, totalTitsVisiveis)
        udtIlu.atualTit = atualTitCBO
        idxSeltTitCbo = cboTits.SelectedIndex
        stopCmd = False
        getTit()
    End Sub

    ''' <summary>
    ''' Resets to the first page of tips and numbers each entry "n:: ". It stops early when there
    ''' are fewer than 40 tips.
    ''' </summary>
    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 40 : firstTipVisivel = 0 : atualTipCBO = 1
        For idxJ = 1 To 40
            If idxJ > udtIlu.totTips Then Exit For
            udt.cboTit = doIlu.displayTip(udtIlu.hdlTip, idxJ)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next
        cboTips.SelectedIndex = 0 : idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Refills the items from firstTipVisivel + 1 to totalTipsVisiveis, capped at totTips.
    ''' </summary>
    Private Sub cboRefreshTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ > udtIlu.totTips Then Exit For
            udt.cboTit = doIlu.displayTip(udtIlu.hdlTip, idxJ)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next
        ' Keeps the previous selection position. If the new page has exactly that many items, the
        ' last one is chosen. With fewer items, no index is set here.
        If cboTips.Items.Count = idxSeltTipCbo Then '<--- ajusta o combo para evitar em cat(-5,5) do
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        ElseIf cboTips.Items.Count > idxSeltTipCbo Then
            cboTips.SelectedIndex = idxSeltTipCbo
        End If
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Writes the index back after chkChgs as cboTits does. It then loads the chosen tip and
    ''' rebuilds the tit list from its first page.
    ''' </summary>
    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged
        If stopCmd Then Exit Sub
        If yStopCBOs Then Exit Sub
        udt.SelectedIndex = cboTips.SelectedIndex
        stopCmd = True
        chkChgs()
        yStopCBOs = True
        cboTips.SelectedIndex = udt.SelectedIndex
        ' The page-relative index becomes an absolute tip number. On the page 40–80, index 2 gives
        ' 2 + 1 + 80 - 40 = 43.
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 40
        udtIlu.atualTip = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex
        stopCmd = False
        getTip()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' displayRefreshTit returns the first visible tit and sets the record counters. The rest are
    ''' read by displayTit from numNextTit_Doc. The previous selection is then restored with the
    ''' same clamping as cboRefreshTips.
    ''' </summary>
    Private Sub cboRefreshTits()
        yStopCBOs = True
        udt.cboTit = doIlu.displayRefreshTit(udtIlu.hdlTit, backRange_FirstTit_Doc, numNextTit_Doc, udtIlu.hdlTip, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        cboTits.Items.Clear()
        udt.cboTit = firstTitVisivel + 1 & ":: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = firstTitVisivel + 2 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doIlu.displayTit(udtIlu.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        If cboTits.Items.Count = idxSeltTitCbo Then '<--- ajusta o combo para evitar em cat(-5,5) do
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTitCbo Then
            cboTits.SelectedIndex = idxSeltTitCbo
        End If
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Saves numNextTit_Doc as backRange_FirstTit_Doc before reading, so UpTits has a starting
    ''' point to step back from.
    ''' </summary>
    Private Sub C1()
        yStopCBOs = True
        cboTits.Items.Clear()
        backRange_FirstTit_Doc = numNextTit_Doc
        For idxJ = firstTitVisivel + 1 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doIlu.displayTit(udtIlu.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' displayFirstTit gives the first tit of atualTipCBO and fills the record count and the first,
    ''' next and last positions that the loop and the paging buttons depend on.
    ''' </summary>
    Public Sub cboFirstListTits()
        yStopCBOs = True
        cboTits.Items.Clear()
        totalTitsVisiveis = 50 : firstTitVisivel = 0
        udt.cboTit = doIlu.displayFirstTit(udtIlu.hdlTip, udtIlu.hdlTit, atualTipCBO, numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc
        backRange_FirstTit_Doc = numFirstTit_Doc
        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = 2 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doIlu.displayTit(udtIlu.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        cboTits.SelectedIndex = 0 : idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub
#End Region

#Region "DateTime Menu Insert sub itens"
    ''' <summary>
    ''' Rebuilt on every opening, so each entry shows the current time in its standard format. Entry
    ''' 0 is only a prompt.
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
        cmbDateTimeFormats.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Choosing the prompt does nothing. Any other entry replaces the current selection in rtfDoc
    ''' with the text plus a space, then closes the menu.
    ''' </summary>
    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString() & " "
        mnuInsert.DropDown.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Clears the RTF of cxLogin.rtfTmp before mMDIParent.myPrevio runs.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        cxLogin.rtfTmp.Rtf = Nothing
        mMDIParent.myPrevio()
    End Sub

    Private Sub picIlus_MouseHover(sender As Object, e As EventArgs) Handles picIlus.MouseHover
        ' The tooltip is the picture's path: udtIlu.path, atualPic and ".jpg" joined.
        ToolTip1.SetToolTip(picIlus, udtIlu.path & udtIlu.atualPic & ".jpg")
    End Sub

End Class
