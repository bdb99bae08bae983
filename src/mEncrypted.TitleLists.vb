' Shows the titles of the current type in the cboTits combo box as a window of up to 50 numbered
' entries, fetched in order through doCif. cboFirstListTits opens the window at the first title,
' UpTits and downTits page through it, and cboRefreshTits rebuilds the current page. Two shared
' flags block re-entry: stopCmd guards the user commands, and yStopCBOs makes the combo handlers
' ignore index changes the code itself makes. firstTitVisivel and totalTitsVisiveis bound the
' window, and numNextTit_Doc is the cursor for the next title to fetch. The same form also fills
' and inserts date/time formats into rtfDoc.
Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form

    Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
        If stopCmd = True Then Exit Sub
        If yStopCBOs = True Then Exit Sub
        stopCmd = True
        ' The list index is saved before chkChgs runs, because that call may change the current
        ' selection.
        udt.SelectedIndex = Me.cboTits.SelectedIndex
        chkChgs()
        If Not atualTipCBO = udtCif.atualTip Then
            udtCif.atualTip = atualTipCBO
            ' yTitFromCBO tells getTip that the type change came from this combo. stopCmd is
            ' cleared so that getTip is not blocked.
            yTitFromCBO = True
            stopCmd = False
            getTip()
            yTitFromCBO = False
        End If
        yStopCBOs = True
        cboTits.SelectedIndex = udt.SelectedIndex
        ' The saved list position is passed 1-based: selecting the third item passes 3.
        atualTitCBO = doCif.atualTit_SelectedIndex(udtCif.hdlTit, atualTitCBO, numNextTit_Doc, cbo_numRec_InTip_Doc, cboTits.SelectedIndex + 1, backRange_FirstTit_Doc, totalTitsVisiveis)
        udtCif.atualTit = atualTitCBO
        idxSeltTitCbo = cboTits.SelectedIndex
        stopCmd = False
        getTit()
    End Sub

    Private Sub cboRefreshTits()
        yStopCBOs = True
        udt.cboTit = doCif.displayRefreshTit(udtCif.hdlTit, backRange_FirstTit_Doc, numNextTit_Doc, udtCif.hdlTip, atualTipCBO, numFirstTit_Doc, numLastTit_Doc, numRec_InTip_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc ' Este é o total de títulos na tabela
        cboTits.Items.Clear()
        ' The first entry's text was fetched separately by displayRefreshTit. It is numbered
        ' firstTitVisivel + 1, so a window starting at 50 begins with "51:: ".
        udt.cboTit = firstTitVisivel + 1 & ":: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = firstTitVisivel + 2 To totalTitsVisiveis
            ' Stops at the table's title count. With the window 51..100 and 73 titles, the entries
            ' are 51 to 73.
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doCif.displayTit(udtCif.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next

        ' If the old index is now exactly one past the end, the last entry is selected instead. A
        ' list shorter than that keeps no selection.
        If cboTits.Items.Count = idxSeltTitCbo Then
            cboTits.SelectedIndex = cboTits.Items.Count - 1
        ElseIf cboTits.Items.Count > idxSeltTitCbo Then
            cboTits.SelectedIndex = idxSeltTitCbo
        End If
        yStopCBOs = False
    End Sub
    Private Sub C1()
        yStopCBOs = True
        cboTits.Items.Clear()
        ' Records where this page starts in backRange_FirstTit_Doc, before the fetch loop moves
        ' numNextTit_Doc forward.
        backRange_FirstTit_Doc = numNextTit_Doc
        For idxJ = firstTitVisivel + 1 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doCif.displayTit(udtCif.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        yStopCBOs = False
    End Sub
    Public Sub cboFirstListTits()
        yStopCBOs = True
        cboTits.Items.Clear()
        ' Resets the window to entries 1..50.
        totalTitsVisiveis = 50
        firstTitVisivel = 0
        udt.cboTit = doCif.displayFirstTit(udtCif.hdlTip, udtCif.hdlTit, atualTipCBO, numRec_InTip_Doc, numFirstTit_Doc, numNextTit_Doc, numLastTit_Doc)
        cbo_numRec_InTip_Doc = numRec_InTip_Doc ' Este é o total de títulos na tabela
        backRange_FirstTit_Doc = numFirstTit_Doc
        udt.cboTit = "1:: " & udt.cboTit
        cboTits.Items.Add(udt.cboTit)
        For idxJ = 2 To totalTitsVisiveis
            If idxJ > cbo_numRec_InTip_Doc Then Exit For
            udt.cboTit = doCif.displayTit(udtCif.hdlTit, numNextTit_Doc)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTits.Items.Add(udt.cboTit)
        Next
        ' Selecting the first entry while yStopCBOs is set loads no title.
        cboTits.SelectedIndex = 0
        idxSeltTitCbo = cboTits.SelectedIndex
        yStopCBOs = False
    End Sub

    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        ' Paging only happens with more than 50 titles. Otherwise every title already fits in one
        ' page.
        If cbo_numRec_InTip_Doc < 51 Then
            ' 50 é o número máximo que ficará disponível, só se haver mais de 50 títulos que se pode fazer o UP
        Else
            backRange_FirstTit_Doc = doCif.btnUp_indexBack(udtCif.hdlTit, totalTitsVisiveis, firstTitVisivel, numNextTit_Doc, cbo_numRec_InTip_Doc, backRange_FirstTit_Doc, numLastTit_Doc)
            ' Once the window is back at the start, the cursor rewinds to the first title.
            If firstTitVisivel = 0 Then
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

    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        If cbo_numRec_InTip_Doc < 51 Then
            ' 50 é o número máximo que ficará disponível, só se haver mais de 50 títulos que se pode avançar
        Else
            firstTitVisivel = totalTitsVisiveis
            totalTitsVisiveis += 50
            ' Wraps to the first page when the next window would start past the last title. With
            ' 120 titles, moving past the 101..150 page gives 150 ≥ 120, which resets the window
            ' to 0..50.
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

    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        ' Index 0 is the "Selecione o formato" prompt and is never inserted, so setting it on
        ' DropDownOpening inserts nothing.
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        rtfDoc.SelectedText = Me.cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()
    End Sub

    Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
        ' The entries are rebuilt each time the menu opens, so they show the current time in
        ' standard .NET format strings for the current culture.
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

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Clears the RTF held in cxLogin.rtfTmp before calling mMDIParent.myPrevio.
        cxLogin.rtfTmp.Rtf = Nothing
        mMDIParent.myPrevio()
    End Sub

End Class
