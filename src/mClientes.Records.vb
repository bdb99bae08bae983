Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending edits only when ynTextChg is set: a new type first, then a new client, else an
    ''' update. At the 2 GB limit nothing is written and type 1 is reloaded.
    ''' </summary>
    Private Sub chkChgs()
        ' The check looks at ynTextChg alone. An add flag set by newTipClik or newTitClik is
        ' therefore saved only once some text has changed.
        If ynTextChg = False Then Exit Sub
        udt.yn = ynFileLenMax(udtCli.path & "bdCliRtf0", rtfDoc) 'tamanho do ficheiro atingiu limite de 2Gb?
        If udt.yn = True Then
            Call msgBox_Max2Gb()
            ' The pending edit is not written. Loading type 1 overwrites the fields with stored
            ' data.
            udtCli.atualTip = 1
            ' getTip refuses to run while stopCmd is set, so the flag is lowered for the reload.
            ' Afterwards it is put back to whatever the caller held.
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            Call getTip()
            stopCmd = ynStopCmd
        Else
            ' The order gives precedence: a new type wins over a new client, which wins over an
            ' update. Only one of the three is written per call.
            If ynAddTip = True Then
                Call addTip()
            ElseIf ynAddTit = True Then
                Call addTit()
            ElseIf ynTextChg = True Then
                Call atualizar()
            End If
            ' Clearing the flags after the write keeps the next chkChgs from repeating it.
            Call putAllFlagsFalse()
        End If
    End Sub

    Private Sub getTip()
        If stopCmd = True Then Exit Sub
        ' The code after this call relies on FirstTit and totalTitsInTip describing type atualTip.
        ' The labels and the first-client read both use them.
        TextTip.Text = doCli.ReadNomeTip(udtCli.atualTip, udtCli.FirstTit, udtCli.LastTit, udtCli.totalTitsInTip,
            udtCli.hdlTip)
        Call getLabelsTip()
        ' From the Tit combo the chosen client is kept; otherwise the type's first client is read.
        If yTitFromCBO = False Then
            udtCli.atualTit = udtCli.FirstTit
            Call getTit()
        End If
    End Sub

    ''' <summary>
    ''' Reads the client udtCli.atualTit into every field; the record date goes to myDataRecCli.
    ''' stopCmd is set here and released by ReadRtfs3 in getRtfs.
    ''' </summary>
    Private Sub getTit()
        If stopCmd = True Then Exit Sub
        stopCmd = True
        ' yStopCBOs stays raised for the whole load. While it is set, addTip, addTit and atualizar
        ' skip their combo refresh, and it is lowered at the end.
        yStopCBOs = True
        ' One call fills the client name, the navigation values NextTit, BackTit and numTitInTits,
        ' the record date, rtfDoc, Rtf2 and every profile field. The properties are passed bare,
        ' so what is read is copied back into the controls.
        TextTit.Text = doCli.ReadNomeTit(udtCli.atualTit, udtCli.NextTit, udtCli.BackTit, udtCli.numTitInTits,
            myDataRecCli, rtfDoc.Rtf, udtCli.lenRtf0, Rtf2.Rtf, udtCli.lenRtf2, t0Descricao.Text, t0Movel.Text,
            t0Comercial.Text, t0Cidade.Text, t0Pais.Text, t0Morada.Text, t0Mail.Text, t0Site.Text,
            t1NomeRespo.Text, t1Cargo.Text, t1Telef.Text, t1Mora.Text, t1Altura.Text, t1Peso.Text, t1LocNasce.Text,
            t1Mail.Text, t1Site.Text, t1EstadoCivil.Text, t2NomeMulher.Text, t2NivelMulher.Text, t3Mentores.Text,
            t3EmpresaNome.Text, t3EmpresaMorada.Text, t3LastEmpresaNome.Text, t3LastEmpresaMorada.Text,
            t7capitalSocial.Text, t7AreaAtividade.Text, t7numEmpregados.Text, t7CAE.Text, t1DataNasce.Value,
            t1DataForma.Value, t2NasceMulher.Value, t7DataAtividade.Value, udtCli.numPic, udtCli.hdlTit,
            udtCli.hdlRtf0, udtCli.hdlRtf2)
        ' The photo and the other panes come after ReadNomeTit because they use the numPic and
        ' handles that call has just read.
        Call getOnePic()
        Call getRtfs()
        ' recNumber shows atualTit, the client's number across all types, not its position inside
        ' the type.
        recNumber.Text = udtCli.atualTit
        Call myModulo()

        Call getLabelsTit()
        ' Filling the fields raised TextChanged. This must therefore come after the last
        ' assignment, or an unedited record would be saved by the next chkChgs.
        Call putAllFlagsFalse()
        yStopCBOs = False
    End Sub

    Private Sub getLabelsTip()
        numTip.Text = udtCli.atualTip
        ' A type shown as 3 of 7 gives "3" in numTip and "de 7" in totTips.
        totTips.Text = "de " & udtCli.totTips
    End Sub

    Private Sub getLabelsTit()
        numTitInTits.Text = udtCli.numTitInTits
        ' The same pattern is used inside the type: the second of five clients reads "2" and "de
        ' 5".
        totTits.Text = "de " & udtCli.totalTitsInTip
    End Sub

    Private Sub getOnePic()
        ' The photo is the picture number plus ".jpg" inside udtCli.path; a client without one shows
        ' none (LoadAsync of a missing file would leave the error image in picCli.Image).
        If My.Computer.FileSystem.FileExists(udtCli.path & udtCli.numPic & ".jpg") Then
            ' LoadAsync returns before the image has arrived, so picCli.Image can still hold the
            ' previous photo for a moment.
            picCli.LoadAsync(udtCli.path & udtCli.numPic & ".jpg")
        Else
            picCli.Image = Nothing
        End If
    End Sub

    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub

    Private Sub newTipClik()
        ' Nothing is written here; the next chkChgs saves the new type with its first client.
        ynAddTip = True
        ' The new record's date is the current time. It is shown on the parent form and kept in
        ' myDataRecCli for the add call.
        mMDIParent.dataRec.Text = Date.Now
        myDataRecCli = mMDIParent.dataRec.Text
        Call clearRtfs()
        TextTip.Text = Nothing
        ' The labels preview the new position: with 4 types, the new one shows as 5 de 5, holding
        ' client 1 de 1.
        numTip.Text = udtCli.totTips + 1
        totTips.Text = "de " & udtCli.totTips + 1
        numTitInTits.Text = 1
        totTits.Text = "de 1"
        ' totalTitsInTip becomes 1 now, while atualTip still names the type that was showing.
        udtCli.totalTitsInTip = 1
        TextTip.Focus()
        ' A new type always brings its first client, so recNumber shows one past totTits.
        recNumber.Text = udtCli.totTits + 1
    End Sub

    Private Sub newTitClik()
        ' The type name and its labels stay as they are, and totalTitsInTip is not changed here.
        ' The new client is written by addTit through the next chkChgs.
        ynAddTit = True
        Call clearRtfs()
        mMDIParent.dataRec.Text = Date.Now
        myDataRecCli = mMDIParent.dataRec.Text
        ' A type holding 3 clients shows the new one as 4 de 4.
        numTitInTits.Text = udtCli.totalTitsInTip + 1
        totTits.Text = "de " & udtCli.totalTitsInTip + 1
        TextTit.Focus()
        recNumber.Text = udtCli.totTits + 1
    End Sub

    Private Sub addTip()
        With udtCli
            ' Texts in parentheses go as copies; the return value becomes lenRtf0.
            .lenRtf0 = doCli.addNewTipLenDoc((TextTip.Text), (TextTit.Text), .FirstTit, .LastTit, .NextTit,
                .BackTit, .totTips, .totTits, .atualTip, .atualTit, myDataRecCli, (rtfDoc.Rtf), (Rtf2.Rtf),
                .lenRtf2, t0Descricao.Text, t0Movel.Text, t0Comercial.Text, t0Cidade.Text, t0Pais.Text,
                t0Morada.Text, t0Mail.Text, t0Site.Text, t1NomeRespo.Text, t1Cargo.Text, t1Telef.Text, t1Mora.Text,
                t1Altura.Text, t1Peso.Text, t1LocNasce.Text, t1Mail.Text, t1Site.Text, t1EstadoCivil.Text,
                t2NomeMulher.Text, t2NivelMulher.Text, t3Mentores.Text, t3EmpresaNome.Text, t3EmpresaMorada.Text,
                t3LastEmpresaNome.Text, t3LastEmpresaMorada.Text, t7capitalSocial.Text, t7AreaAtividade.Text,
                t7numEmpregados.Text, t7CAE.Text, t1DataNasce.Value, t1DataForma.Value, t2NasceMulher.Value,
                t7DataAtividade.Value, .numPic, .hdlTip, .hdlTit, .hdlRtf0, .hdlRtf2)
        End With
        ' putNewRtfs writes into udtCli.atualTit, the record the add call above has just made.
        Call putNewRtfs()
        ' While the combos are frozen, the work after the write is skipped: myModulo, the parent's
        ' statistics and both combo lists.
        If yStopCBOs = True Then Exit Sub
        Call myModulo()
        mMDIParent.my_Estatisticas()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    Private Sub addTit()
        With udtCli
            ' This follows the same flow as addTip. The call gets numTitInTits and totalTitsInTip
            ' instead of FirstTit and totTips, and the type name goes only as a copy.
            .lenRtf0 = doCli.addNewTitLenDoc((TextTip.Text), (TextTit.Text), .LastTit, .NextTit, .BackTit,
                .totTits, .atualTip, .atualTit, .numTitInTits, myDataRecCli, (rtfDoc.Rtf), (Rtf2.Rtf), .lenRtf2,
                t0Descricao.Text, t0Movel.Text, t0Comercial.Text, t0Cidade.Text, t0Pais.Text, t0Morada.Text,
                t0Mail.Text, t0Site.Text, t1NomeRespo.Text, t1Cargo.Text, t1Telef.Text, t1Mora.Text, t1Altura.Text,
                t1Peso.Text, t1LocNasce.Text, t1Mail.Text, t1Site.Text, t1EstadoCivil.Text, t2NomeMulher.Text,
                t2NivelMulher.Text, t3Mentores.Text, t3EmpresaNome.Text, t3EmpresaMorada.Text,
                t3LastEmpresaNome.Text, t3LastEmpresaMorada.Text, t7capitalSocial.Text, t7AreaAtividade.Text,
                t7numEmpregados.Text, t7CAE.Text, t1DataNasce.Value, t1DataForma.Value, t2NasceMulher.Value,
                t7DataAtividade.Value, .numPic, .totalTitsInTip, .hdlTip, .hdlTit, .hdlRtf0, .hdlRtf2)
        End With
        Call putNewRtfs()
        If yStopCBOs = True Then Exit Sub
        Call myModulo()
        mMDIParent.my_Estatisticas()
        ' Here the type list is only refreshed, where addTip rebuilds it with cboFirstListTips.
        Call cboRefreshTips()
        Call cboFirstListTits()
    End Sub

    Private Sub atualizar()
        ' Rewrites the current record in place. Every text goes as a copy in parentheses, while
        ' lenRtf0 and lenRtf2 are passed bare, so the call may update them.
        Call doCli.upDateRecord((TextTip.Text), (TextTit.Text), udtCli.atualTip, udtCli.atualTit, (rtfDoc.Rtf),
            udtCli.lenRtf0, (Rtf2.Rtf), udtCli.lenRtf2, (t0Descricao.Text), (t0Movel.Text), (t0Comercial.Text),
            (t0Cidade.Text), (t0Pais.Text), (t0Morada.Text), (t0Mail.Text), (t0Site.Text), (t1NomeRespo.Text),
            (t1Cargo.Text), (t1Telef.Text), (t1Mora.Text), (t1Altura.Text), (t1Peso.Text), (t1LocNasce.Text),
            (t1Mail.Text), (t1Site.Text), (t1EstadoCivil.Text), (t2NomeMulher.Text), (t2NivelMulher.Text),
            (t3Mentores.Text), (t3EmpresaNome.Text), (t3EmpresaMorada.Text), (t3LastEmpresaNome.Text),
            (t3LastEmpresaMorada.Text), (t7capitalSocial.Text), (t7AreaAtividade.Text), (t7numEmpregados.Text),
            (t7CAE.Text), t1DataNasce.Value, t1DataForma.Value, t2NasceMulher.Value, t7DataAtividade.Value,
            udtCli.hdlTip, udtCli.hdlTit, udtCli.hdlRtf0, udtCli.hdlRtf2)
        ' The remaining 41 panes follow in the same three groups that putNewRtfs uses.
        Call putAtualizacaoRtfs()

        ' The combos are left alone while yStopCBOs is set, as it is during getTit and searchAny.
        If yStopCBOs = True Then Exit Sub
        Call cboRefreshTips()
        Call cboRefreshTits()
    End Sub

    ''' <summary>
    ''' rtfDoc and Rtf2 (the searchable ones) go with the main record; the other panes go in three
    ''' groups, 1 and 3-15, 16-30 and 31-42. The third call writes the record and clears stopCmd.
    ''' </summary>
    Private Sub putNewRtfs()
        With doCli
            ' The first group skips Rtf2, which already went with the main record. It pairs each
            ' pane with its own lenRtf and hdlRtf.
            .addNewRtfs1((Rtf1.Rtf), udtCli.lenRtf1, (Rtf3.Rtf), udtCli.lenRtf3, (Rtf4.Rtf), udtCli.lenRtf4,
                (Rtf5.Rtf), udtCli.lenRtf5, (Rtf6.Rtf), udtCli.lenRtf6, (Rtf7.Rtf), udtCli.lenRtf7, (Rtf8.Rtf),
                udtCli.lenRtf8, (Rtf9.Rtf), udtCli.lenRtf9, (Rtf10.Rtf), udtCli.lenRtf10, (Rtf11.Rtf),
                udtCli.lenRtf11, (Rtf12.Rtf), udtCli.lenRtf12, (Rtf13.Rtf), udtCli.lenRtf13, (Rtf14.Rtf),
                udtCli.lenRtf14, (Rtf15.Rtf), udtCli.lenRtf15, udtCli.hdlRtf1, udtCli.hdlRtf3, udtCli.hdlRtf4,
                udtCli.hdlRtf5, udtCli.hdlRtf6, udtCli.hdlRtf7, udtCli.hdlRtf8, udtCli.hdlRtf9, udtCli.hdlRtf10,
                udtCli.hdlRtf11, udtCli.hdlRtf12, udtCli.hdlRtf13, udtCli.hdlRtf14, udtCli.hdlRtf15)
            .addNewRtfs2((Rtf16.Rtf), udtCli.lenRtf16, (Rtf17.Rtf), udtCli.lenRtf17, (Rtf18.Rtf), udtCli.lenRtf18,
                (Rtf19.Rtf), udtCli.lenRtf19, (Rtf20.Rtf), udtCli.lenRtf20, (Rtf21.Rtf), udtCli.lenRtf21,
                (Rtf22.Rtf), udtCli.lenRtf22, (Rtf23.Rtf), udtCli.lenRtf23, (Rtf24.Rtf), udtCli.lenRtf24,
                (Rtf25.Rtf), udtCli.lenRtf25, (Rtf26.Rtf), udtCli.lenRtf26, (Rtf27.Rtf), udtCli.lenRtf27,
                (Rtf28.Rtf), udtCli.lenRtf28, (Rtf29.Rtf), udtCli.lenRtf29, (Rtf30.Rtf), udtCli.lenRtf30,
                udtCli.hdlRtf16, udtCli.hdlRtf17, udtCli.hdlRtf18, udtCli.hdlRtf19, udtCli.hdlRtf20,
                udtCli.hdlRtf21, udtCli.hdlRtf22, udtCli.hdlRtf23, udtCli.hdlRtf24, udtCli.hdlRtf25,
                udtCli.hdlRtf26, udtCli.hdlRtf27, udtCli.hdlRtf28, udtCli.hdlRtf29, udtCli.hdlRtf30)
            ' Only this last call receives atualTit and hdlTit; the first two groups take no
            ' record number.
            .addNewRtfs3(udtCli.atualTit, (Rtf31.Rtf), udtCli.lenRtf31, (Rtf32.Rtf), udtCli.lenRtf32, (Rtf33.Rtf),
                udtCli.lenRtf33, (Rtf34.Rtf), udtCli.lenRtf34, (Rtf35.Rtf), udtCli.lenRtf35, (Rtf36.Rtf),
                udtCli.lenRtf36, (Rtf37.Rtf), udtCli.lenRtf37, (Rtf38.Rtf), udtCli.lenRtf38, (Rtf39.Rtf),
                udtCli.lenRtf39, (Rtf40.Rtf), udtCli.lenRtf40, (Rtf41.Rtf), udtCli.lenRtf41, (Rtf42.Rtf),
                udtCli.lenRtf42, udtCli.hdlTit, udtCli.hdlRtf31, udtCli.hdlRtf32, udtCli.hdlRtf33, udtCli.hdlRtf34,
                udtCli.hdlRtf35, udtCli.hdlRtf36, udtCli.hdlRtf37, udtCli.hdlRtf38, udtCli.hdlRtf39,
                udtCli.hdlRtf40, udtCli.hdlRtf41, udtCli.hdlRtf42, stopCmd)
        End With
    End Sub

    Private Sub putAtualizacaoRtfs()
        With doCli
            ' This is the update twin of putNewRtfs, using the same pane groups and the same
            ' per-pane length and handle pairs.
            .atualizarRtfs1((Rtf1.Rtf), udtCli.lenRtf1, (Rtf3.Rtf), udtCli.lenRtf3, (Rtf4.Rtf), udtCli.lenRtf4,
                (Rtf5.Rtf), udtCli.lenRtf5, (Rtf6.Rtf), udtCli.lenRtf6, (Rtf7.Rtf), udtCli.lenRtf7, (Rtf8.Rtf),
                udtCli.lenRtf8, (Rtf9.Rtf), udtCli.lenRtf9, (Rtf10.Rtf), udtCli.lenRtf10, (Rtf11.Rtf),
                udtCli.lenRtf11, (Rtf12.Rtf), udtCli.lenRtf12, (Rtf13.Rtf), udtCli.lenRtf13, (Rtf14.Rtf),
                udtCli.lenRtf14, (Rtf15.Rtf), udtCli.lenRtf15, udtCli.hdlRtf1, udtCli.hdlRtf3, udtCli.hdlRtf4,
                udtCli.hdlRtf5, udtCli.hdlRtf6, udtCli.hdlRtf7, udtCli.hdlRtf8, udtCli.hdlRtf9, udtCli.hdlRtf10,
                udtCli.hdlRtf11, udtCli.hdlRtf12, udtCli.hdlRtf13, udtCli.hdlRtf14, udtCli.hdlRtf15)
            .atualizarRtfs2((Rtf16.Rtf), udtCli.lenRtf16, (Rtf17.Rtf), udtCli.lenRtf17, (Rtf18.Rtf),
                udtCli.lenRtf18, (Rtf19.Rtf), udtCli.lenRtf19, (Rtf20.Rtf), udtCli.lenRtf20, (Rtf21.Rtf),
                udtCli.lenRtf21, (Rtf22.Rtf), udtCli.lenRtf22, (Rtf23.Rtf), udtCli.lenRtf23, (Rtf24.Rtf),
                udtCli.lenRtf24, (Rtf25.Rtf), udtCli.lenRtf25, (Rtf26.Rtf), udtCli.lenRtf26, (Rtf27.Rtf),
                udtCli.lenRtf27, (Rtf28.Rtf), udtCli.lenRtf28, (Rtf29.Rtf), udtCli.lenRtf29, (Rtf30.Rtf),
                udtCli.lenRtf30, udtCli.hdlRtf16, udtCli.hdlRtf17, udtCli.hdlRtf18, udtCli.hdlRtf19,
                udtCli.hdlRtf20, udtCli.hdlRtf21, udtCli.hdlRtf22, udtCli.hdlRtf23, udtCli.hdlRtf24,
                udtCli.hdlRtf25, udtCli.hdlRtf26, udtCli.hdlRtf27, udtCli.hdlRtf28, udtCli.hdlRtf29,
                udtCli.hdlRtf30)
            ' atualizarRtfs3 takes hdlTit and atualTit first and stopCmd last, unlike addNewRtfs3,
            ' where hdlTit comes after the panes.
            .atualizarRtfs3(udtCli.hdlTit, udtCli.atualTit, (Rtf31.Rtf), udtCli.lenRtf31, (Rtf32.Rtf),
                udtCli.lenRtf32, (Rtf33.Rtf), udtCli.lenRtf33, (Rtf34.Rtf), udtCli.lenRtf34, (Rtf35.Rtf),
                udtCli.lenRtf35, (Rtf36.Rtf), udtCli.lenRtf36, (Rtf37.Rtf), udtCli.lenRtf37, (Rtf38.Rtf),
                udtCli.lenRtf38, (Rtf39.Rtf), udtCli.lenRtf39, (Rtf40.Rtf), udtCli.lenRtf40, (Rtf41.Rtf),
                udtCli.lenRtf41, (Rtf42.Rtf), udtCli.lenRtf42, udtCli.hdlRtf31, udtCli.hdlRtf32, udtCli.hdlRtf33,
                udtCli.hdlRtf34, udtCli.hdlRtf35, udtCli.hdlRtf36, udtCli.hdlRtf37, udtCli.hdlRtf38,
                udtCli.hdlRtf39, udtCli.hdlRtf40, udtCli.hdlRtf41, udtCli.hdlRtf42, stopCmd)
        End With
    End Sub

    ''' <summary>
    ''' Mirror of putAtualizacaoRtfs. The Rtf properties go bare, so the read texts are copied back
    ''' into the panes.
    ''' </summary>
    Private Sub getRtfs()
        With doCli
            ' The groups and their order match the writers, so each pane reads back through the
            ' same length and handle pair it was written with.
            .readRtfs1(Rtf1.Rtf, udtCli.lenRtf1, Rtf3.Rtf, udtCli.lenRtf3, Rtf4.Rtf, udtCli.lenRtf4, Rtf5.Rtf,
                udtCli.lenRtf5, Rtf6.Rtf, udtCli.lenRtf6, Rtf7.Rtf, udtCli.lenRtf7, Rtf8.Rtf, udtCli.lenRtf8,
                Rtf9.Rtf, udtCli.lenRtf9, Rtf10.Rtf, udtCli.lenRtf10, Rtf11.Rtf, udtCli.lenRtf11, Rtf12.Rtf,
                udtCli.lenRtf12, Rtf13.Rtf, udtCli.lenRtf13, Rtf14.Rtf, udtCli.lenRtf14, Rtf15.Rtf,
                udtCli.lenRtf15, udtCli.hdlRtf1, udtCli.hdlRtf3, udtCli.hdlRtf4, udtCli.hdlRtf5, udtCli.hdlRtf6,
                udtCli.hdlRtf7, udtCli.hdlRtf8, udtCli.hdlRtf9, udtCli.hdlRtf10, udtCli.hdlRtf11, udtCli.hdlRtf12,
                udtCli.hdlRtf13, udtCli.hdlRtf14, udtCli.hdlRtf15)
            .ReadRtfs2(Rtf16.Rtf, udtCli.lenRtf16, Rtf17.Rtf, udtCli.lenRtf17, Rtf18.Rtf, udtCli.lenRtf18,
                Rtf19.Rtf, udtCli.lenRtf19, Rtf20.Rtf, udtCli.lenRtf20, Rtf21.Rtf, udtCli.lenRtf21, Rtf22.Rtf,
                udtCli.lenRtf22, Rtf23.Rtf, udtCli.lenRtf23, Rtf24.Rtf, udtCli.lenRtf24, Rtf25.Rtf,
                udtCli.lenRtf25, Rtf26.Rtf, udtCli.lenRtf26, Rtf27.Rtf, udtCli.lenRtf27, Rtf28.Rtf,
                udtCli.lenRtf28, Rtf29.Rtf, udtCli.lenRtf29, Rtf30.Rtf, udtCli.lenRtf30, udtCli.hdlRtf16,
                udtCli.hdlRtf17, udtCli.hdlRtf18, udtCli.hdlRtf19, udtCli.hdlRtf20, udtCli.hdlRtf21,
                udtCli.hdlRtf22, udtCli.hdlRtf23, udtCli.hdlRtf24, udtCli.hdlRtf25, udtCli.hdlRtf26,
                udtCli.hdlRtf27, udtCli.hdlRtf28, udtCli.hdlRtf29, udtCli.hdlRtf30)
            ' This is the last read in getTit, so the stopCmd it releases stays set through the
            ' whole record load.
            .ReadRtfs3(Rtf31.Rtf, udtCli.lenRtf31, Rtf32.Rtf, udtCli.lenRtf32, Rtf33.Rtf, udtCli.lenRtf33,
                Rtf34.Rtf, udtCli.lenRtf34, Rtf35.Rtf, udtCli.lenRtf35, Rtf36.Rtf, udtCli.lenRtf36, Rtf37.Rtf,
                udtCli.lenRtf37, Rtf38.Rtf, udtCli.lenRtf38, Rtf39.Rtf, udtCli.lenRtf39, Rtf40.Rtf,
                udtCli.lenRtf40, Rtf41.Rtf, udtCli.lenRtf41, Rtf42.Rtf, udtCli.lenRtf42, udtCli.hdlRtf31,
                udtCli.hdlRtf32, udtCli.hdlRtf33, udtCli.hdlRtf34, udtCli.hdlRtf35, udtCli.hdlRtf36,
                udtCli.hdlRtf37, udtCli.hdlRtf38, udtCli.hdlRtf39, udtCli.hdlRtf40, udtCli.hdlRtf41,
                udtCli.hdlRtf42, stopCmd)
        End With
    End Sub

#Region "public Sub SearchAny()"
    Private Sub searchAny()
        ' A second search cannot start while any command holds stopCmd.
        If stopCmd Then Exit Sub
        stopCmd = True
        ' An empty search box lowers both guards and returns before anything is saved or searched.
        If txProcurar.Text = Nothing Then
            stopCmd = False
            yStopCBOs = False
            Exit Sub
        End If
        addCobs(txProcurar, udt.strSearch)
        ' indexSch is the field chosen in cboSch. Both Select Case blocks below key on it.
        indexSch = cboSch.SelectedIndex
        ' Pending edits are saved before the search, since searchFirstPos fills the same fields
        ' that chkChgs would write.
        chkChgs()

        ' With fewer than three clients no search runs.
        If udtCli.totTits < 3 Then
            stopCmd = False
            putAllFlagsFalse()
            yStopCBOs = False
            Exit Sub
        End If

        ' Timing starts here, and timeSearching reports it together with posFind after the match
        ' is shown.
        startTimeSearching()
        ' yStopCBOs stays raised through the search and the selection. Every exit below lowers it
        ' again.
        yStopCBOs = True
        Cursor.Current = Cursors.WaitCursor

        ' On a hit this call fills the same header, searchable panes and profile fields that
        ' getTit does. The other panes, the photo and the date copy are loaded after it.
        posFind = doCli.searchFirstPos(udt.strSearch, yForward, udtCli.atualTip, udtCli.atualTit, udtCli.totTips,
            udtCli.totTits, udtCli.FirstTit, udtCli.LastTit, udtCli.NextTit, udtCli.BackTit, TextTip.Text,
            TextTit.Text, udtCli.totalTitsInTip, udtCli.numTitInTits, indexSch, mMDIParent.dataRec.Text,
            rtfDoc.Rtf, udtCli.lenRtf0, Rtf2.Rtf, udtCli.lenRtf2, t0Descricao.Text, t0Movel.Text, t0Comercial.Text,
            t0Cidade.Text, t0Pais.Text, t0Morada.Text, t0Mail.Text, t0Site.Text, t1NomeRespo.Text, t1Cargo.Text,
            t1Telef.Text, t1Mora.Text, t1Altura.Text, t1Peso.Text, t1LocNasce.Text, t1Mail.Text, t1Site.Text,
            t1EstadoCivil.Text, t2NomeMulher.Text, t2NivelMulher.Text, t3Mentores.Text, t3EmpresaNome.Text,
            t3EmpresaMorada.Text, t3LastEmpresaNome.Text, t3LastEmpresaMorada.Text, t7capitalSocial.Text,
            t7AreaAtividade.Text, t7numEmpregados.Text, t7CAE.Text, t1DataNasce.Value, t1DataForma.Value,
            t2NasceMulher.Value, t7DataAtividade.Value, udtCli.numPic, recNumber.Text, udtCli.hdlTip,
            udtCli.hdlTit, udtCli.hdlRtf0, udtCli.hdlRtf2, stopCmd)

        Cursor.Current = Cursors.Default

        ' A negative position means no match, so nothing is loaded or selected.
        If posFind < 0 Then
            stopCmd = False
            putAllFlagsFalse()
            yStopCBOs = False
            Exit Sub
        End If
        ' This repeats the tail of getTit for the found record: the remaining panes, then the
        ' photo named by the numPic just read.
        getRtfs()
        getOnePic()
        ' myDataRecCli takes the date the search left on the parent form, as getTit's read would
        ' have set it.
        myDataRecCli = mMDIParent.dataRec.Text

        Try
            ' Any error while switching tabs or selecting is swallowed. The labels, the timing and
            ' the guard reset still run afterwards.
            If posFind >= 0 Then
                ' Moves to the tab page that holds the matched field. Indexes 0, 1, 12 and 25 leave
                ' the tab as it is.
                Select Case indexSch
                    Case 2, 3, 4, 5, 6, 7, 8, 9
                        If tabCliente.SelectedIndex <> 0 Then tabCliente.SelectedIndex = 0
                        If indexSch = 9 Then TabControl2.SelectedIndex = 0
                    Case 13, 14, 15, 16, 17, 18
                        If tabCliente.SelectedIndex <> 1 Then tabCliente.SelectedIndex = 1
                    Case 19, 20
                        If tabCliente.SelectedIndex <> 2 Then tabCliente.SelectedIndex = 2
                    Case 10, 21, 22, 23, 24
                        If tabCliente.SelectedIndex <> 7 Then tabCliente.SelectedIndex = 7
                    Case 11
                        If tabCliente.SelectedIndex <> 8 Then tabCliente.SelectedIndex = 8
                End Select
                ' Text fields get the 1-based position from searchFirstPos, hence the minus one;
                ' rich panes and date pickers are found again or only focused.
                Select Case indexSch
                    Case 0
                        selectFound(TextTip)
                    Case 1
                        selectFound(TextTit)
                    Case 2
                        selectFound(t0Descricao)
                    Case 3
                        selectFound(t0Movel)
                    Case 4
                        selectFound(t0Comercial)
                    Case 5
                        selectFound(t0Cidade)
                    Case 6
                        selectFound(t0Pais)
                    Case 7
                        selectFound(t0Mail)
                    Case 8
                        selectFound(t0Site)
                    Case 9
                        ' Rtf2 is searched again from character 0, and its first occurrence is
                        ' selected. posFind is replaced by that 0-based index, so the 1-based
                        ' correction is not needed.
                        posFind = Rtf2.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                        Rtf2.Select(posFind, udt.strSearch.Length)
                        Rtf2.Focus()
                    ' Indexes 10 and 24 both select inside t7numEmpregados.
                    Case 10, 24
                        selectFound(t7numEmpregados)
                    Case 11
                        ' rtfDoc is handled like Rtf2: the first occurrence from the start is
                        ' selected using its own 0-based index.
                        posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                        rtfDoc.Select(posFind, udt.strSearch.Length)
                        rtfDoc.Focus()
                    Case 12
                        ' The parent form's date box takes the same 1-based posFind as the text
                        ' fields, so posFind 5 selects from character 4.
                        mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                        mMDIParent.dataRec.Focus()
                    Case 13
                        selectFound(t1NomeRespo)
                    Case 14
                        ' Date pickers are only focused; no part of the date is highlighted.
                        t1DataNasce.Select()
                        t1DataNasce.Focus()
                    Case 15
                        selectFound(t1EstadoCivil)
                    Case 16
                        selectFound(t1Cargo)
                    Case 17
                        t1DataForma.Select()
                        t1DataForma.Focus()
                    Case 18
                        selectFound(t1Telef)
                    Case 19
                        selectFound(t2NomeMulher)
                    Case 20
                        t2NasceMulher.Select()
                        t2NasceMulher.Focus()
                    Case 21
                        t7DataAtividade.Select()
                        t7DataAtividade.Focus()
                    Case 22
                        selectFound(t7AreaAtividade)
                    Case 23
                        selectFound(t7capitalSocial)
                    Case 25
                        selectFound(recNumber)
                End Select
            End If
        Catch ex As Exception
        End Try

        ' The labels are refreshed after the selection, so they show where the found record sits
        ' among types and clients.
        getLabelsTip()
        getLabelsTit()
        timeSearching(posFind, totTime)

        ' Clearing the flags here means the fields the search filled are not taken for an edit by
        ' the next chkChgs.
        stopCmd = False
        putAllFlagsFalse()
        yStopCBOs = False

    End Sub

    Private Sub selectFound(ByVal txtFound As TextBoxBase)
        ' posFind is 1-based here. For example, posFind 1 with search text "abc" selects
        ' characters 0 to 2 of the box.
        txtFound.Select(posFind - 1, udt.strSearch.Length)
        txtFound.Focus()
    End Sub
#End Region

End Class
