''' <summary>
''' Edits the title lists of an acervo one category at a time, where the category is chosen from
''' cboSelTemaCol's entries 0 to 18. Choosing a category copies its count and handle from
''' eModule.udtAce into totalTits and hdlTits. getTip then shows title atualTit in txtDescricao, the
''' first/previous/next/last buttons step through the titles, and cboTips lists a window of at most
''' ten numbered titles that UpTits and downTits page through. Edits are not written at once: typing
''' raises ysnChgTit, a new entry also raises ysnAddTit, and chkChgs writes the pending change
''' through eModule.doAce before every move, category switch, save or close. stopCmd and yStopCBOs
''' keep handlers from re-entering and from reacting to the code's own changes to the combo boxes.
''' </summary>
Public Class dlgAdItensAcervo

    ''' <summary>
    ''' Re-entry guard; while True, getTip, the command buttons and cboTips' handler return at once.
    ''' </summary>
    Private stopCmd As Boolean
    ''' <summary>
    ''' Number of the last title in the cboTips window; the window covers firstTipVisivel + 1 up to
    ''' this value, e.g. 11 to 20.
    ''' </summary>
    Private totalTipsVisiveis As Integer
    ''' <summary>
    ''' Number of titles before the window's first entry, so the window starts at this value + 1.
    ''' </summary>
    Private firstTipVisivel As Integer
    ''' <summary>
    ''' cboTips index that cboRefreshTips tries to restore after rebuilding the list.
    ''' </summary>
    Private idxSeltTipCbo As Integer
    Private chkChgsFromCBO As Boolean
    Private atualTipCBO As Integer
    ''' <summary>
    ''' Loop counter shared by cboFirstListTips and cboRefreshTips.
    ''' </summary>
    Private idxJ As Integer = 0
    ''' <summary>
    ''' 1-based number of the title shown in txtDescricao.
    ''' </summary>
    Private atualTit As Integer
    Private totalTits As Integer
    ''' <summary>
    ''' Handle of the current category's title list, passed to every eModule.doAce call.
    ''' </summary>
    Private hdlTits As Integer
    ''' <summary>
    ''' Category index in cboSelTemaCol; copyNumItemSelected keeps the previous one so a pending
    ''' edit is saved to the category it was made in.
    ''' </summary>
    Private numItemSelected As Integer
    Private copyNumItemSelected As Integer

    ''' <summary>
    ''' Set when the text box holds a new title to append rather than an edit of atualTit.
    ''' </summary>
    Private ysnAddTit As Boolean = False
    ''' <summary>
    ''' Set by any change to txtDescricao; chkChgs does nothing unless this is True.
    ''' </summary>
    Private ysnChgTit As Boolean = False
    ''' <summary>
    ''' While True, the combo handlers and the save paths skip combo-box work; it is raised around
    ''' the code's own changes to the combo boxes and on load and close.
    ''' </summary>
    Private yStopCBOs As Boolean = True

    ''' <summary>
    ''' yStopCBOs is raised first so the final save writes the data without rebuilding the combo
    ''' boxes.
    ''' </summary>
    Public Sub dlgAdItensAcervo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        eModule.yLoadAdItensAcervo = False
        yStopCBOs = True
        Me.chkChgs()
    End Sub

    ''' <summary>
    ''' Starts on category 0, title 1; yStopCBOs stays True until getTip, so setting SelectedIndex
    ''' here does not run the category-switch logic.
    ''' </summary>
    Private Sub dlgAdItensAcervo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        yStopCBOs = True
        cboSelTemaCol.Items(2) = "Tipo/Tema - " & eModule.udtAce.divesosTit
        cboSelTemaCol.Items(9) = "Estado - " & eModule.udtAce.divesosTit
        cboSelTemaCol.SelectedIndex = 0
        copyNumItemSelected = 0
        numItemSelected = 0

        Me.putCopyHdlsFromUdtAce()
        atualTit = 1

        Me.getTip()
        Me.cboFirstListTips()
    End Sub

    Private Sub cboSelTemaCol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSelTemaCol.SelectedIndexChanged

        If yStopCBOs Then
            Exit Sub
        End If

        numItemSelected = cboSelTemaCol.SelectedIndex

        If copyNumItemSelected <> numItemSelected Then
            ' numItemSelected is briefly set back to the old category so chkChgs and
            ' putINmColecoes act on the category the edit belongs to; hdlTits still points at the
            ' old list here.
            numItemSelected = copyNumItemSelected : Me.chkChgs() : numItemSelected = cboSelTemaCol.SelectedIndex
            Me.putCopyHdlsFromUdtAce()
            atualTit = 1
            Me.getTip()
            Me.cboFirstListTips()
        End If

        copyNumItemSelected = numItemSelected
    End Sub

    ''' <summary>
    ''' Copies the selected category's title count and list handle from eModule.udtAce; an index
    ''' outside 0 to 18 leaves both unchanged.
    ''' </summary>
    Private Sub putCopyHdlsFromUdtAce()
        Select Case numItemSelected
            Case 0
                totalTits = eModule.udtAce.totalTemasLiv
                hdlTits = eModule.udtAce.hdlTemasLiv
            Case 1
                totalTits = eModule.udtAce.totalTemasMus
                hdlTits = eModule.udtAce.hdlTemasMus
            Case 2
                totalTits = eModule.udtAce.totalTemasUse
                hdlTits = eModule.udtAce.hdlTemasUse
            Case 3
                totalTits = eModule.udtAce.totalTemasLic
                hdlTits = eModule.udtAce.hdlTemasLic
            Case 4
                totalTits = eModule.udtAce.totalTemasMod
                hdlTits = eModule.udtAce.hdlTemasMod
            Case 5
                totalTits = eModule.udtAce.totalTemasMoe
                hdlTits = eModule.udtAce.hdlTemasMoe
            Case 6
                totalTits = eModule.udtAce.totalTemasSel
                hdlTits = eModule.udtAce.hdlTemasSel
            Case 7
                totalTits = eModule.udtAce.totalEstaLiv
                hdlTits = eModule.udtAce.hdlEstaLiv
            Case 8
                totalTits = eModule.udtAce.totalEstaMus
                hdlTits = eModule.udtAce.hdlEstaMus
            Case 9
                totalTits = eModule.udtAce.totalEstaUse
                hdlTits = eModule.udtAce.hdlEstaUse
            Case 10
                totalTits = eModule.udtAce.totalEstaLic
                hdlTits = eModule.udtAce.hdlEstaLic
            Case 11
                totalTits = eModule.udtAce.totalEstaMod
                hdlTits = eModule.udtAce.hdlEstaMod
            Case 12
                totalTits = eModule.udtAce.totalEstaMoe
                hdlTits = eModule.udtAce.hdlEstaMoe
            Case 13
                totalTits = eModule.udtAce.totalEstaSel
                hdlTits = eModule.udtAce.hdlEstaSel
            Case 14
                totalTits = eModule.udtAce.totalPaises
                hdlTits = eModule.udtAce.hdlPaises
            Case 15
                totalTits = eModule.udtAce.totalSitios
                hdlTits = eModule.udtAce.hdlSitios
            Case 16
                totalTits = eModule.udtAce.totalEstantes
                hdlTits = eModule.udtAce.hdlEstantes
            Case 17
                totalTits = eModule.udtAce.totalPrateleiras
                hdlTits = eModule.udtAce.hdlPrateleiras
            Case 18
                totalTits = eModule.udtAce.totalColunas
                hdlTits = eModule.udtAce.hdlColunas
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the two Diversos entries if eModule flagged it, then writes any pending edit.
    ''' </summary>
    Private Sub bSaveDescricao_Click(sender As Object, e As EventArgs) Handles bSaveDescricao.Click

        If stopCmd Then
            Exit Sub
        End If
        stopCmd = True
        If eModule.yAtualizaDiversosDlgAddItens Then
            Me.atualizaDiversos()
        End If

        Me.chkChgs()
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Rebuilds entries 2 and 9 of cboSelTemaCol from eModule.udtAce.divesosTit and clears the
    ''' request flag.
    ''' </summary>
    Public Sub atualizaDiversos()

        cboSelTemaCol.Items(2) = "Tipo/Tema - " & eModule.udtAce.divesosTit
        cboSelTemaCol.Items(9) = "Estado - " & eModule.udtAce.divesosTit
        eModule.yAtualizaDiversosDlgAddItens = False
    End Sub

    ''' <summary>
    ''' Setting Text fires TextChanged, so the flags are cleared afterwards; otherwise the freshly
    ''' loaded title would count as edited. Callers must clear stopCmd first, or this returns
    ''' without loading.
    ''' </summary>
    Private Sub getTip()

        If stopCmd Then
            Exit Sub
        End If
        stopCmd = True
        yStopCBOs = True
        txtDescricao.Text = eModule.doAce.getTit_Colecoes(hdlTits, atualTit)
        Me.putEtiquetasTit()
        Me.fillFalseAllFlags()

        stopCmd = False
        yStopCBOs = False
    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged

        ysnChgTit = True
    End Sub

    ''' <summary>
    ''' Clearing the text counts as an edit, so the next chkChgs passes an empty text to the update
    ''' call, or to the add call if a new title is pending.
    ''' </summary>
    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click
        txtDescricao.Text = Nothing
    End Sub

    ''' <summary>
    ''' Saves any pending edit before preparing the blank entry.
    ''' </summary>
    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click
        If stopCmd Then
            Exit Sub
        End If
        stopCmd = True
        Me.chkChgs()
        Me.clickAddNewTit()

        stopCmd = False
    End Sub

    ''' <summary>
    ''' Shows the would-be number totalTits + 1, e.g. "de 8" and 8 when 7 titles exist; nothing is
    ''' stored until the text changes and chkChgs runs.
    ''' </summary>
    Private Sub clickAddNewTit()
        ysnAddTit = True
        totTits.Text = "de " & (totalTits + 1)
        numTitInTits.Text = totalTits + 1
        txtDescricao.Text = Nothing
        txtDescricao.Focus()
    End Sub

    ''' <summary>
    ''' Appends txtDescricao's text to the current list, passing the category's total field from
    ''' eModule.udtAce, and makes the returned number the current title.
    ''' </summary>
    Private Sub addNewTit()

        eModule.yAtualizaTodosCboCol = True

        Select Case numItemSelected
            Case 0
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasLiv, txtDescricao.Text)
            Case 1
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasMus, txtDescricao.Text)
            Case 2
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasUse, txtDescricao.Text)
            Case 3
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasLic, txtDescricao.Text)
            Case 4
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasMod, txtDescricao.Text)
            Case 5
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasMoe, txtDescricao.Text)
            Case 6
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalTemasSel, txtDescricao.Text)
            Case 7
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaLiv, txtDescricao.Text)
            Case 8
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaMus, txtDescricao.Text)
            Case 9
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaUse, txtDescricao.Text)
            Case 10
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaLic, txtDescricao.Text)
            Case 11
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaMod, txtDescricao.Text)
            Case 12
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaMoe, txtDescricao.Text)
            Case 13
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstaSel, txtDescricao.Text)
            Case 14
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalPaises, txtDescricao.Text)
            Case 15
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalSitios, txtDescricao.Text)
            Case 16
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalEstantes, txtDescricao.Text)
            Case 17
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalPrateleiras, txtDescricao.Text)
            Case 18
                atualTit = eModule.doAce.newAtual_TitColecoes(hdlTits, eModule.udtAce.totalColunas, txtDescricao.Text)
        End Select

        ' Re-reads count and handle so totalTits and hdlTits reflect whatever the call left in
        ' eModule.udtAce.
        Me.putCopyHdlsFromUdtAce()

        Me.putINmColecoes()

        ' On close (yStopCBOs True) the data is saved but labels and cboTips are not rebuilt.
        If yStopCBOs Then
            Exit Sub
        End If

        If eModule.yAtualizaDiversosDlgAddItens Then
            Me.atualizaDiversos()
        End If

        Me.putEtiquetasTit()
        ' Resets cboTips to the first page of titles.
        Me.cboFirstListTips()

    End Sub

    ''' <summary>
    ''' Writes txtDescricao's text over title atualTit, then, unless combo work is suspended,
    ''' rebuilds the current cboTips page so the edited text shows.
    ''' </summary>
    Private Sub atualizarRecord()

        eModule.yAtualizaTodosCboCol = True

        eModule.doAce.upDateTit_Colecoes(hdlTits, atualTit, txtDescricao.Text)

        Me.putINmColecoes()

        If yStopCBOs Then
            Exit Sub
        End If

        If eModule.yAtualizaDiversosDlgAddItens Then
            Me.atualizaDiversos()
        End If

        Me.cboRefreshTips()

    End Sub

    Private Sub fillFalseAllFlags()
        ysnAddTit = False
        ysnChgTit = False
    End Sub

    Private Sub putEtiquetasTit()

        totTits.Text = "de " & totalTits
        numTitInTits.Text = atualTit

    End Sub

    ''' <summary>
    ''' Adds when ysnAddTit is set and otherwise updates atualTit; with ysnChgTit False it returns
    ''' untouched, even if ysnAddTit is set.
    ''' </summary>
    Private Sub chkChgs()

        If Not ysnChgTit Then
            Exit Sub
        End If

        If ysnAddTit Then
            Me.addNewTit()
        ElseIf ysnChgTit Then
            Me.atualizarRecord()
        End If

        Me.fillFalseAllFlags()

    End Sub

    ''' <summary>
    ''' Categories 0 to 6 publish their count to clone_TotalTemas, 7 to 13 to clone_TotalEstados,
    ''' and 14 to 18 to neither.
    ''' </summary>
    Private Sub putINmColecoes()

        Select Case numItemSelected
            Case 0, 1, 2, 3, 4, 5, 6
                eModule.clone_TotalTemas = totalTits
            Case 7, 8, 9, 10, 11, 12, 13
                eModule.clone_TotalEstados = totalTits
        End Select

    End Sub

    ''' <summary>
    ''' Each navigation handler saves pending edits first, then loads only if the target differs
    ''' from atualTit.
    ''' </summary>
    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click
        Me.chkChgs()

        If atualTit = 1 Then
            Exit Sub
        End If
        atualTit = 1
        Me.getTip()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click
        Me.chkChgs()
        If atualTit = 1 Then
            Exit Sub
        End If
        atualTit -= 1
        Me.getTip()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click

        Me.chkChgs()

        ' Upper bound is totalTits; with 5 titles, next from title 5 is ignored.
        If atualTit = totalTits Then
            Exit Sub
        End If
        atualTit += 1
        Me.getTip()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click

        Me.chkChgs()

        If atualTit = totalTits Then
            Exit Sub
        End If

        atualTit = totalTits
        Me.getTip()
    End Sub

    Private Sub cboTips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTips.SelectedIndexChanged

        If stopCmd Then
            Exit Sub
        End If

        If yStopCBOs Then
            Exit Sub
        End If

        ' The combo index is kept in eModule.udt.SelectedIndex because chkChgs may rebuild cboTips
        ' and reset its selection; it is put back below.
        eModule.udt.SelectedIndex = Me.cboTips.SelectedIndex

        stopCmd = True
        Me.chkChgs()

        yStopCBOs = True
        cboTips.SelectedIndex = eModule.udt.SelectedIndex
        ' Turns the combo index into a title number in the current window: with window 11 to 20
        ' (totalTipsVisiveis 20), index 2 gives 2 + 1 + 20 - 10 = 13.
        atualTipCBO = cboTips.SelectedIndex + 1 + totalTipsVisiveis - 10
        atualTit = atualTipCBO
        idxSeltTipCbo = cboTips.SelectedIndex

        ' Cleared before getTip, which returns at once while stopCmd is set.
        stopCmd = False
        Me.getTip()
    End Sub

    Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click

        If stopCmd Then
            Exit Sub
        End If
        stopCmd = True

        Me.chkChgs()
        ' Ten or fewer titles fit on one page, so only the selection is reset.
        If totalTits < 11 Then
        Else

            ' Pages back by ten: from window 21 to 30 this gives firstTipVisivel 10 and
            ' totalTipsVisiveis 20, i.e. titles 11 to 20.
            firstTipVisivel = totalTipsVisiveis - 20
            totalTipsVisiveis -= 10

            ' Wraps from the first page to the last. With 25 titles the last page starts after 25
            ' - 5 = 20 and shows 21 to 25. With 30 titles that start would be 30, so it steps back
            ' one page to show 21 to 30.
            If totalTipsVisiveis < 1 Then
                firstTipVisivel = totalTits - (totalTits Mod 10)
                totalTipsVisiveis = firstTipVisivel + 10
                If firstTipVisivel = totalTits Then
                    totalTipsVisiveis -= 10
                    firstTipVisivel -= 10
                End If

            End If

            Me.cboRefreshTips()
        End If

        ' Selection is reset with events suppressed so it does not load a title.
        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False

        stopCmd = False

    End Sub

    Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click

        If stopCmd Then
            Exit Sub
        End If
        stopCmd = True

        Me.chkChgs()

        If totalTits < 11 Then
        Else

            ' Pages forward by ten; once the new start reaches totalTits it wraps to 1 to 10. For
            ' example, with 25 titles, moving on from 21 to 30 returns to 1 to 10.
            firstTipVisivel = totalTipsVisiveis
            totalTipsVisiveis += 10

            If firstTipVisivel >= totalTits Then
                firstTipVisivel = 0
                totalTipsVisiveis = 10
            End If

            Me.cboRefreshTips()
        End If

        yStopCBOs = True
        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
        stopCmd = False

    End Sub

    ''' <summary>
    ''' Fills cboTips with titles 1 to at most 10 as "n:: text", reading each through
    ''' getTit_Colecoes, and sets the window to 1 to 10.
    ''' </summary>
    Private Sub cboFirstListTips()

        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 10
        firstTipVisivel = 0
        atualTipCBO = 1
        idxJ = 1

        Do While idxJ <= totalTits
            eModule.udt.cboTit = eModule.doAce.getTit_Colecoes(hdlTits, idxJ)
            eModule.udt.cboTit = idxJ & ":: " & eModule.udt.cboTit
            cboTips.Items.Add(eModule.udt.cboTit)
            idxJ += 1
            If idxJ > 10 Then
                Exit Do
            End If
        Loop

        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False

    End Sub

    ''' <summary>
    ''' Rebuilds the current window, stopping at totalTits, then restores idxSeltTipCbo. If the page
    ''' holds exactly that many entries the last one is selected; if it holds fewer, the combo keeps
    ''' the empty selection left by Items.Clear.
    ''' </summary>
    Private Sub cboRefreshTips()

        yStopCBOs = True
        cboTips.Items.Clear()

        For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
            If idxJ > totalTits Then
                Exit For
            End If
            eModule.udt.cboTit = eModule.doAce.getTit_Colecoes(hdlTits, idxJ)
            eModule.udt.cboTit = idxJ & ":: " & eModule.udt.cboTit
            cboTips.Items.Add(eModule.udt.cboTit)
        Next

        If cboTips.Items.Count = idxSeltTipCbo Then
            cboTips.SelectedIndex = cboTips.Items.Count - 1
        ElseIf cboTips.Items.Count > idxSeltTipCbo Then
            cboTips.SelectedIndex = idxSeltTipCbo
        End If

        yStopCBOs = False

    End Sub
End Class
