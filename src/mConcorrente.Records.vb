' Saves and navigates the records on this form, where each record is a title (Tit) listed under a
' group (Tip). Every command handler funnels through chkChgs first, so pending edits are written
' before any move, sort or new record. chkChgs uses the flags ynAddTip, ynAddTit and ynTextChg to
' choose between adding a group, adding a title and updating in place, then clears them. stopCmd
' blocks re-entry while a command runs, and yStopCBOs keeps the combo lists from refreshing while
' getTit loads a record. getTip loads a group and, unless the title came from a combo, goes on to
' load that group's first title through getTit.
Imports GreatMark
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns at once unless some text changed, so ynAddTip or ynAddTit alone never causes a save.
    ''' When the size check on the bdConRtf0 file says the limit is reached, nothing is saved and
    ''' group 1 is reloaded instead.
    ''' </summary>
    Private Sub chkChgs()
        If ynTextChg = False Then Exit Sub
        udt.yn = ynFileLenMax(udtCon.path & "bdConRtf0", rtfDoc) 'tamanho do ficheiro atingiu limite de 2Gb?
        If udt.yn = True Then
            Call msgBox_Max2Gb() 'tammanho do livro cheio, sem possiblidadade de adicionar mais conteudo!!
            udtCon.atualTip = 1
            ' getTip exits while stopCmd is True, so the caller's value is cleared here and put
            ' back after the reload.
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            Call getTip()
            stopCmd = ynStopCmd
        Else
            If ynAddTip = True Then
                Call addTip()
            ElseIf ynAddTit = True Then
                Call addTit()
            ElseIf ynTextChg = True Then
                Call atualizar()
            End If
            ' Clearing the flags only after a save keeps the same edit from being written twice on
            ' the next chkChgs.
            Call putAllFlagsFalse()
        End If
    End Sub

    Private Sub getTip()
        If stopCmd = True Then Exit Sub
        TextTip.Text = doCon.ReadNomeTip(udtCon.atualTip, udtCon.FirstTit, udtCon.LastTit, udtCon.totalTitsInTip, udtCon.hdlTip)
        Call getLabelsTip()
        ' When the user picked the title from a combo, that title is left to be loaded elsewhere;
        ' otherwise the group's first title is shown.
        If yTitFromCBO = False Then 'cache/objeto localizou o 1ºTit,sem precisar de buscar ao disco 
            udtCon.atualTit = udtCon.FirstTit 'entao colocamos o 1º titulo e buscamos ao disco, em vez do titulo escolhido na CBO
            Call getTit()
        End If

    End Sub

    Private Sub getTit()
        If stopCmd = True Then Exit Sub
        ' Stays set until a later handler clears it, so clicks that arrive during the load are
        ' ignored.
        stopCmd = True
        ' Tells addTip, addTit and atualizar to skip the combo refresh while the load is under
        ' way.
        yStopCBOs = True
        TextTit.Text = doCon.ReadNomeTit(udtCon.atualTit, udtCon.NextTit, udtCon.BackTit, udtCon.numTitInTits, myDataRecCon, rtfDoc.Rtf, udtCon.lenRtf0, Rtf6.Rtf, udtCon.lenRtf6, Rtf48.Rtf, udtCon.lenRtf48, t0Subsidia.Text, t0SubsidiariaDeQuem.Text, t0EmpresaPubPrivada.Text, t0Mail.Text, t0Movel.Text, t0Comercial.Text, t0Site.Text, t0nbrEmpresas.Text, t0nbrServosEscala.Text, t0DataPerfil.Text, t1nbrEmpregaSubsidiarias.Text, t1nbrSubsidiarias.Text, t2FaturacaoAno.Text, t2LucroAno.Text, t2DataFimAnoFiscal.Value, udtCon.numPic, udtCon.hdlTit, udtCon.hdlRtf0, udtCon.hdlRtf6, udtCon.hdlRtf48)
        ' The picture and the extra rich-text boxes are loaded after the read, since they depend
        ' on numPic and the handles it fills in.
        Call getOnePic()
        Call getRtfs()
        recNumber.Text = udtCon.atualTit
        Call myModulo()

        Call getLabelsTit()
        Call putAllFlagsFalse()
        yStopCBOs = False
    End Sub

    Private Sub getLabelsTip()
        numTip.Text = udtCon.atualTip
        totTips.Text = "de " & udtCon.totTips
    End Sub
    Private Sub getLabelsTit()
        numTitInTits.Text = udtCon.numTitInTits
        totTits.Text = "de " & udtCon.totalTitsInTip
    End Sub

    Private Sub getOnePic()
        ' The picture file is named from the record's picture number, so numPic 7 loads path &
        ' "7.jpg". It loads in the background without blocking the form.
        picCon.LoadAsync(udtCon.path & udtCon.numPic & ".jpg")
    End Sub

    Private Sub btnPastPic_Click(sender As Object, e As EventArgs) Handles contxPastPic.Click, btnPastPic.Click
        ' Pending text is saved first, so pasting a picture never discards unsaved edits.
        Call chkChgs()
        If picCon.Image IsNot Nothing Then 'já existe uma imagen
            Dim udtN As Integer
            udtN = msgBox_DelImagens()
            ' A result of 7, the value of a No answer, leaves the current image in place.
            If udtN = 7 Then Exit Sub 'nao substitui imagen existente

        End If
        Try
            If Clipboard.ContainsImage() Then
                picCon.Image = My.Computer.Clipboard.GetImage
                ' The image is already on screen, so only its file on disk is rewritten, under the
                ' same numPic name that getOnePic reads.
                Call colarPics(udtCon.path & udtCon.numPic & ".jpg", picCon) 'imagen já em memoria, apenas necessita de atualizar o disco ficheiro
            End If
        Catch ex As Exception 'tentativa de colar uma imagem muito grande para o disco rigido
            Call msgBox_BigImagem()
        End Try
    End Sub

    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub

    Private Sub newTip_Click(sender As Object, e As EventArgs) Handles newTip.Click
        If stopCmd = True Then Exit Sub
        ' Set during the save so that other handlers, and getTit, return at once until it
        ' finishes.
        stopCmd = True
        Call chkChgs()
        stopCmd = False
        ' Without a login licence, records are capped at ten: with totTits at 9 a new record is
        ' still allowed, and at 10 the message is shown instead.
        If udtLic.ylicenca_FromLogin = False And udtCon.totTits >= 10 Then
            Call msgBox10Maximo()
        Else
            Call newTipClik()
        End If
    End Sub

    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        stopCmd = False
        If udtLic.ylicenca_FromLogin = False And udtCon.totTits >= 10 Then
            Call msgBox10Maximo()
        Else
            Call newTitClik()
        End If
    End Sub

    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles sortTips.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        ' The wait cursor is set only around the sort itself. The reload and the combo refill that
        ' follow run with the default cursor.
        Cursor.Current = Cursors.WaitCursor
        doCon.sortTips(udtCon.totTips, udtCon.hdlTip, stopCmd)
        Cursor.Current = Cursors.Default
        Call getTip()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    Private Sub sortTits_Click(sender As Object, e As EventArgs) Handles sortTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' Only the current group's titles are sorted, starting from its FirstTit, while sortTips
        ' reorders every group.
        doCon.sortTits(udtCon.totalTitsInTip, udtCon.FirstTit, udtCon.hdlTit, stopCmd)
        Cursor.Current = Cursors.Default
        Call getTit()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    Private Sub newTipClik()
        ' Only marks the pending add and prepares the form. The record is written by chkChgs on
        ' the next command, once text has changed.
        ynAddTip = True
        mMDIParent.dataRec.Text = Date.Now
        myDataRecCon = mMDIParent.dataRec.Text
        Call clearRtfs()
        TextTip.Text = Nothing
        ' The new group is shown as the last one, so with totTips 4 the form reads 5 of 5, holding
        ' a single title.
        numTip.Text = udtCon.totTips + 1
        totTips.Text = "de " & udtCon.totTips + 1
        numTitInTits.Text = 1
        totTits.Text = "de 1"
        udtCon.totalTitsInTip = 1
        TextTip.Focus()
        ' The record number shown is one past the overall title count, because every new group
        ' starts with a new title.
        recNumber.Text = udtCon.totTits + 1
    End Sub

    Private Sub newTitClik()
        ynAddTit = True
        Call clearRtfs()
        mMDIParent.dataRec.Text = Date.Now
        myDataRecCon = mMDIParent.dataRec.Text
        ' With totalTitsInTip 3 the new title is shown as 4 of 4 within the current group.
        numTitInTits.Text = udtCon.totalTitsInTip + 1
        totTits.Text = "de " & udtCon.totalTitsInTip + 1
        TextTit.Focus()
        recNumber.Text = udtCon.totTits + 1
    End Sub

    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) Handles bAtualizarRec.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        ' Cleared again right away, because the flags already record whether anything remains to
        ' be saved.
        stopCmd = False 'os ynFlags() irão garantir-me tudo
    End Sub

    Private Sub addTip()
        With udtCon
            ' Parenthesised arguments are passed as values, so the call cannot write back into the
            ' form's controls. The return value becomes the stored length of the main document.
            .lenRtf0 = doCon.addNewTipLenDoc((TextTip.Text), (TextTit.Text), .FirstTit, .LastTit, .NextTit, .BackTit, .totTips, .totTits, .atualTip, .atualTit, myDataRecCon, (rtfDoc.Rtf), (Rtf6.Rtf), .lenRtf6, (Rtf48.Rtf), .lenRtf48, t0Subsidia.Text, t0SubsidiariaDeQuem.Text, t0EmpresaPubPrivada.Text, t0Mail.Text, t0Movel.Text, t0Comercial.Text, t0Site.Text, t0nbrEmpresas.Text, t0nbrServosEscala.Text, t0DataPerfil.Text, t1nbrEmpregaSubsidiarias.Text, t1nbrSubsidiarias.Text, t2FaturacaoAno.Text, t2LucroAno.Text, t2DataFimAnoFiscal.Value, .numPic, .hdlTip, .hdlTit, .hdlRtf0, .hdlRtf6, .hdlRtf48)
        End With
        Call putNewRtfs()
        ' While getTit is loading a record, the statistics and combo lists are left as they are.
        If yStopCBOs = True Then Exit Sub
        Call myModulo()
        mMDIParent.my_Estatisticas()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    Private Sub addTit()
        With udtCon
            .lenRtf0 = doCon.addNewTitLenDoc((TextTip.Text), (TextTit.Text), .LastTit, .NextTit, .BackTit, .totTits, .atualTip, .atualTit, .numTitInTits, myDataRecCon, (rtfDoc.Rtf), (Rtf6.Rtf), .lenRtf6, (Rtf48.Rtf), .lenRtf48, t0Subsidia.Text, t0SubsidiariaDeQuem.Text, t0EmpresaPubPrivada.Text, t0Mail.Text, t0Movel.Text, t0Comercial.Text, t0Site.Text, t0nbrEmpresas.Text, t0nbrServosEscala.Text, t0DataPerfil.Text, t1nbrEmpregaSubsidiarias.Text, t1nbrSubsidiarias.Text, t2FaturacaoAno.Text, t2LucroAno.Text, t2DataFimAnoFiscal.Value, .numPic, .totalTitsInTip, .hdlTip, .hdlTit, .hdlRtf0, .hdlRtf6, .hdlRtf48)
        End With
        Call putNewRtfs()
        If yStopCBOs = True Then Exit Sub
        Call myModulo()
        mMDIParent.my_Estatisticas()
        ' The group list is only refreshed rather than rebuilt, because adding a title creates no
        ' new group, while the title list is built again.
        Call cboRefreshTips()
        Call cboFirstListTits()

    End Sub

    Private Sub atualizar()
        ' Overwrites the current group and title in place, so the record keeps its position and
        ' its picture number.
        Call doCon.upDateRecord((TextTip.Text), (TextTit.Text), udtCon.atualTip, udtCon.atualTit, (rtfDoc.Rtf), udtCon.lenRtf0, (Rtf6.Rtf), udtCon.lenRtf6, (Rtf48.Rtf), udtCon.lenRtf48, (t0Subsidia.Text), (t0SubsidiariaDeQuem.Text), (t0EmpresaPubPrivada.Text), (t0Mail.Text), (t0Movel.Text), (t0Comercial.Text), (t0Site.Text), (t0nbrEmpresas.Text), (t0nbrServosEscala.Text), (t0DataPerfil.Text), (t1nbrEmpregaSubsidiarias.Text), (t1nbrSubsidiarias.Text), (t2FaturacaoAno.Text), (t2LucroAno.Text), t2DataFimAnoFiscal.Value, udtCon.hdlTip, udtCon.hdlTit, udtCon.hdlRtf0, udtCon.hdlRtf6, udtCon.hdlRtf48)
        Call putAtualizacaoRtfs()

        ' A plain update never changes the group or title counts, so the statistics are not
        ' recomputed here.
        If yStopCBOs = True Then Exit Sub
        Call cboRefreshTips()
        Call cboRefreshTits()
    End Sub

    Private Sub putNewRtfs()
        ' The remaining rich-text boxes are saved in three batches: 1 to 15 without 6, then 16 to
        ' 30, then 31 to 47. Boxes 6 and 48 and the main document are saved with the record
        ' itself.
        Call doCon.addNewRtfs1((Rtf1.Rtf), udtCon.lenRtf1, (Rtf2.Rtf), udtCon.lenRtf2, (Rtf3.Rtf), udtCon.lenRtf3, (Rtf4.Rtf), udtCon.lenRtf4, (Rtf5.Rtf), udtCon.lenRtf5, (Rtf7.Rtf), udtCon.lenRtf7, (Rtf8.Rtf), udtCon.lenRtf8, (Rtf9.Rtf), udtCon.lenRtf9, (Rtf10.Rtf), udtCon.lenRtf10, (Rtf11.Rtf), udtCon.lenRtf11, (Rtf12.Rtf), udtCon.lenRtf12, (Rtf13.Rtf), udtCon.lenRtf13, (Rtf14.Rtf), udtCon.lenRtf14, (Rtf15.Rtf), udtCon.lenRtf15, udtCon.hdlRtf1, udtCon.hdlRtf2, udtCon.hdlRtf3, udtCon.hdlRtf4, udtCon.hdlRtf5, udtCon.hdlRtf7, udtCon.hdlRtf8, udtCon.hdlRtf9, udtCon.hdlRtf10, udtCon.hdlRtf11, udtCon.hdlRtf12, udtCon.hdlRtf13, udtCon.hdlRtf14, udtCon.hdlRtf15)
        Call doCon.addNewRtfs2((Rtf16.Rtf), udtCon.lenRtf16, (Rtf17.Rtf), udtCon.lenRtf17, (Rtf18.Rtf), udtCon.lenRtf18, (Rtf19.Rtf), udtCon.lenRtf19, (Rtf20.Rtf), udtCon.lenRtf20, (Rtf21.Rtf), udtCon.lenRtf21, (Rtf22.Rtf), udtCon.lenRtf22, (Rtf23.Rtf), udtCon.lenRtf23, (Rtf24.Rtf), udtCon.lenRtf24, (Rtf25.Rtf), udtCon.lenRtf25, (Rtf26.Rtf), udtCon.lenRtf26, (Rtf27.Rtf), udtCon.lenRtf27, (Rtf28.Rtf), udtCon.lenRtf28, (Rtf29.Rtf), udtCon.lenRtf29, (Rtf30.Rtf), udtCon.lenRtf30, udtCon.hdlRtf16, udtCon.hdlRtf17, udtCon.hdlRtf18, udtCon.hdlRtf19, udtCon.hdlRtf20, udtCon.hdlRtf21, udtCon.hdlRtf22, udtCon.hdlRtf23, udtCon.hdlRtf24, udtCon.hdlRtf25, udtCon.hdlRtf26, udtCon.hdlRtf27, udtCon.hdlRtf28, udtCon.hdlRtf29, udtCon.hdlRtf30)
        ' Only the last batch receives the title number, its handle and stopCmd.
        Call doCon.addNewRtfs3(udtCon.atualTit, (Rtf31.Rtf), udtCon.lenRtf31, (Rtf32.Rtf), udtCon.lenRtf32, (Rtf33.Rtf), udtCon.lenRtf33, (Rtf34.Rtf), udtCon.lenRtf34, (Rtf35.Rtf), udtCon.lenRtf35, (Rtf36.Rtf), udtCon.lenRtf36, (Rtf37.Rtf), udtCon.lenRtf37, (Rtf38.Rtf), udtCon.lenRtf38, (Rtf39.Rtf), udtCon.lenRtf39, (Rtf40.Rtf), udtCon.lenRtf40, (Rtf41.Rtf), udtCon.lenRtf41, (Rtf42.Rtf), udtCon.lenRtf42, (Rtf43.Rtf), udtCon.lenRtf43, (Rtf44.Rtf), udtCon.lenRtf44, (Rtf45.Rtf), udtCon.lenRtf45, (Rtf46.Rtf), udtCon.lenRtf46, (Rtf47.Rtf), udtCon.lenRtf47, udtCon.hdlTit, udtCon.hdlRtf31, udtCon.hdlRtf32, udtCon.hdlRtf33, udtCon.hdlRtf34, udtCon.hdlRtf35, udtCon.hdlRtf36, udtCon.hdlRtf37, udtCon.hdlRtf38, udtCon.hdlRtf39, udtCon.hdlRtf40, udtCon.hdlRtf41, udtCon.hdlRtf42, udtCon.hdlRtf43, udtCon.hdlRtf44, udtCon.hdlRtf45, udtCon.hdlRtf46, udtCon.hdlRtf47, stopCmd)
    End Sub

End Class
