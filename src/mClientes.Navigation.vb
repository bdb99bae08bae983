Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the client's profile fields and photo but keeps TextTip. The four date pickers get
    ''' today's date instead of blank.
    ''' </summary>
    Private Sub clearTexts()
        picCli.Image = Nothing
        TextTit.Text = Nothing
        t0Descricao.Text = Nothing
        t0Movel.Text = Nothing
        t0Comercial.Text = Nothing
        t0Cidade.Text = Nothing
        t0Pais.Text = Nothing
        t0Morada.Text = Nothing
        t0Mail.Text = Nothing
        t0Site.Text = Nothing
        t1NomeRespo.Text = Nothing
        t1Cargo.Text = Nothing
        t1Telef.Text = Nothing
        t1Mora.Text = Nothing
        t1Altura.Text = Nothing
        t1Peso.Text = Nothing
        t1LocNasce.Text = Nothing
        t1Mail.Text = Nothing
        t1Site.Text = Nothing
        t1EstadoCivil.Text = Nothing
        t2NomeMulher.Text = Nothing
        t2NivelMulher.Text = Nothing
        t3Mentores.Text = Nothing
        t3EmpresaNome.Text = Nothing
        t3EmpresaMorada.Text = Nothing
        t3LastEmpresaNome.Text = Nothing
        t3LastEmpresaMorada.Text = Nothing
        t7capitalSocial.Text = Nothing
        t7AreaAtividade.Text = Nothing
        t7numEmpregados.Text = Nothing
        t7CAE.Text = Nothing
        t1DataNasce.Value = Date.Now
        t1DataForma.Value = Date.Now
        t2NasceMulher.Value = Date.Now
        t7DataAtividade.Value = Date.Now
    End Sub

    Private Sub clearRulers()
        ' Selection properties act on the current selection, so the caret goes to the start first.
        rtfDoc.Select(0, 0)
        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0
        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
    End Sub

    ''' <summary>
    ''' Blanks every field and rich pane while yStopCBOs is held; it ends with yStopCBOs False.
    ''' </summary>
    Private Sub clearRtfs()
        yStopCBOs = True
        clearTexts()
        rtfDoc.Rtf = Nothing
        clearRulers()
        ' Colours are control properties, not part of the RTF, so they come from the settings.
        rtfDoc.BackColor = My.Settings.rtfCli_BackColor
        rtfDoc.ForeColor = My.Settings.rtfCli_ForeColor
        For nRtf As Integer = 1 To 42
            CType(Controls.Find("Rtf" & nRtf, True)(0), caSharp.ExtendedRichTextBox).Rtf = Nothing
        Next
        yStopCBOs = False
    End Sub

#Region "public Sub cboFirstListTips"
    ''' <summary>
    ''' Fills the combo with up to 40 types as "n:: name" and selects the first. Needs at least one
    ''' type in the store.
    ''' </summary>
    Private Sub cboFirstListTips()
        yStopCBOs = True
        cboTips.Items.Clear()
        totalTipsVisiveis = 40
        firstTipVisInCbo = 0
        atualTipCBO = 1

        For idxJ = 1 To 40
            If idxJ > udtCli.totTips Then Exit For
            udt.cboTit = doCli.displayTip(udtCli.hdlTip, idxJ)
            udt.cboTit = idxJ & ":: " & udt.cboTit
            cboTips.Items.Add(udt.cboTit)
        Next

        cboTips.SelectedIndex = 0
        idxSeltTipCbo = cboTips.SelectedIndex
        yStopCBOs = False
    End Sub
#End Region

    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) Handles abrirDataBase.Click
        chkChgs()

        gsFindText = pathPasta(udtCli.path)
        ' = Nothing is also true for "", so a cancelled choice leaves the current store open.
        If gsFindText = Nothing Then Exit Sub
        ' closeCli runs before udtCli.path changes.
        closeCli()
        udtCli.path = gsFindText
        My.Settings.locOutraPastaCli = udtCli.path
        cxLogin.load_Cli()
        iniLoadDoc()
    End Sub

    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click
        chkChgs()
        If udtCli.atualTit = udtCli.FirstTit Then Exit Sub
        udtCli.atualTit = udtCli.FirstTit
        getTit()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click
        chkChgs()
        If udtCli.atualTit = udtCli.FirstTit Then Exit Sub
        ' Clients are walked through the BackTit and NextTit links; types are numbered 1 to totTips.
        udtCli.atualTit = udtCli.BackTit
        getTit()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click
        chkChgs()
        If udtCli.atualTit = udtCli.LastTit Then Exit Sub
        udtCli.atualTit = udtCli.NextTit
        getTit()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click
        chkChgs()
        If udtCli.atualTit = udtCli.LastTit Then Exit Sub
        udtCli.atualTit = udtCli.LastTit
        getTit()
    End Sub

    Private Sub firstTip_Click(sender As Object, e As EventArgs) Handles firstTip.Click
        chkChgs()
        If udtCli.atualTip = 1 Then Exit Sub
        udtCli.atualTip = 1
        getTip()
    End Sub

    Private Sub previousTip_Click(sender As Object, e As EventArgs) Handles previousTip.Click
        chkChgs()
        If udtCli.atualTip = 1 Then Exit Sub
        udtCli.atualTip -= 1
        getTip()
    End Sub

    Private Sub nextTip_Click(sender As Object, e As EventArgs) Handles nextTip.Click
        chkChgs()
        If udtCli.atualTip = udtCli.totTips Then Exit Sub
        udtCli.atualTip += 1
        getTip()
    End Sub

    Private Sub lastTip_Click(sender As Object, e As EventArgs) Handles lastTip.Click
        chkChgs()
        If udtCli.atualTip = udtCli.totTips Then Exit Sub
        udtCli.atualTip = udtCli.totTips
        getTip()
    End Sub

    ''' <summary>
    ''' Only blanks the screen; the blanks are saved by the next chkChgs as an update. delTip also
    ''' clears the type's name.
    ''' </summary>
    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click, delTip.Click
        If msgBox_DelTexto() = DialogResult.No Then Exit Sub
        yStopCBOs = True
        If sender Is delTip Then TextTip.Text = Nothing
        clearRtfs()
        yStopCBOs = False
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click, atrasSch.Click
        yForward = sender Is frenteSch
        searchAny()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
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

End Class
