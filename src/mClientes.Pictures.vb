Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any edit of a pane, a name or a profile field marks the client for saving. Loading a record
    ''' raises these too; getTit clears the flag afterwards.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles Rtf1.TextChanged, Rtf2.TextChanged,
        Rtf3.TextChanged, Rtf4.TextChanged, Rtf5.TextChanged, Rtf6.TextChanged, Rtf7.TextChanged, Rtf8.TextChanged,
        Rtf9.TextChanged, Rtf10.TextChanged, Rtf11.TextChanged, Rtf12.TextChanged, Rtf13.TextChanged,
        Rtf14.TextChanged, Rtf15.TextChanged, Rtf16.TextChanged, Rtf17.TextChanged, Rtf18.TextChanged,
        Rtf19.TextChanged, Rtf20.TextChanged, Rtf21.TextChanged, Rtf22.TextChanged, Rtf23.TextChanged,
        Rtf24.TextChanged, Rtf25.TextChanged, Rtf26.TextChanged, Rtf27.TextChanged, Rtf28.TextChanged,
        Rtf29.TextChanged, Rtf30.TextChanged, Rtf31.TextChanged, Rtf32.TextChanged, Rtf33.TextChanged,
        Rtf34.TextChanged, Rtf35.TextChanged, Rtf36.TextChanged, Rtf37.TextChanged, Rtf38.TextChanged,
        Rtf39.TextChanged, Rtf40.TextChanged, Rtf41.TextChanged, Rtf42.TextChanged, rtfDoc.TextChanged,
        TextTip.TextChanged, TextTit.TextChanged,
        t0Descricao.TextChanged, t0Movel.TextChanged, t0Comercial.TextChanged, t0Cidade.TextChanged,
        t0Pais.TextChanged, t0Morada.TextChanged, t0Mail.TextChanged, t0Site.TextChanged, t1NomeRespo.TextChanged,
        t1Cargo.TextChanged, t1Telef.TextChanged, t1Mora.TextChanged, t1Altura.TextChanged, t1Peso.TextChanged,
        t1LocNasce.TextChanged, t1Mail.TextChanged, t1Site.TextChanged, t1EstadoCivil.TextChanged,
        t2NomeMulher.TextChanged, t2NivelMulher.TextChanged, t3Mentores.TextChanged, t3EmpresaNome.TextChanged,
        t3EmpresaMorada.TextChanged, t3LastEmpresaNome.TextChanged, t3LastEmpresaMorada.TextChanged,
        t7capitalSocial.TextChanged, t7AreaAtividade.TextChanged, t7numEmpregados.TextChanged, t7CAE.TextChanged,
        t1DataNasce.TextChanged, t1DataForma.TextChanged, t2NasceMulher.TextChanged, t7DataAtividade.TextChanged
        ' The flag is only read by chkChgs, which the add, sort, refresh, search and picture
        ' handlers call before they act. An edit is therefore written at the next such action, not
        ' as it is typed.
        ynTextChg = True
    End Sub

    ''' <summary>
    ''' A click on a link in any of the rich panes passes the clicked link text straight to site_to.
    ''' Nothing is saved first, and stopCmd is not checked.
    ''' </summary>
    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles Rtf1.LinkClicked,
        Rtf2.LinkClicked, Rtf3.LinkClicked, Rtf4.LinkClicked, Rtf5.LinkClicked, Rtf6.LinkClicked, Rtf7.LinkClicked,
        Rtf8.LinkClicked, Rtf9.LinkClicked, Rtf10.LinkClicked, Rtf11.LinkClicked, Rtf12.LinkClicked, Rtf13.LinkClicked,
        Rtf14.LinkClicked, Rtf15.LinkClicked, Rtf16.LinkClicked, Rtf17.LinkClicked, Rtf18.LinkClicked,
        Rtf19.LinkClicked, Rtf20.LinkClicked, Rtf21.LinkClicked, Rtf22.LinkClicked, Rtf23.LinkClicked,
        Rtf24.LinkClicked, Rtf25.LinkClicked, Rtf26.LinkClicked, Rtf27.LinkClicked, Rtf28.LinkClicked,
        Rtf29.LinkClicked, Rtf30.LinkClicked, Rtf31.LinkClicked, Rtf32.LinkClicked, Rtf33.LinkClicked,
        Rtf34.LinkClicked, Rtf35.LinkClicked, Rtf36.LinkClicked, Rtf37.LinkClicked, Rtf38.LinkClicked,
        Rtf39.LinkClicked, Rtf40.LinkClicked, Rtf41.LinkClicked, Rtf42.LinkClicked, rtfDoc.LinkClicked
        site_to(e.LinkText)
    End Sub

    ''' <summary>
    ''' Both add buttons share this handler, and sender picks which one runs. stopCmd blocks a
    ''' second command while chkChgs saves the current record. It is lowered again before the add
    ''' routine runs.
    ''' </summary>
    Private Sub newTip_Click(sender As Object, e As EventArgs) Handles newTip.Click, newTit.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        stopCmd = False
        ' A new type also makes its first client, so the unlicensed limit counts clients (totTits).
        If udtLic.ylicenca_FromLogin = False And udtCli.totTits >= 10 Then
            ' Without the login licence the limit check runs before either kind of add. With
            ' totTits at 9 one more add is allowed; at 10 only the message appears.
            Call msgBox10Maximo()
        ElseIf sender Is newTip Then
            Call newTipClik()
        Else
            Call newTitClik()
        End If
    End Sub

    ''' <summary>
    ''' Pending edits are saved first so the sort sees them. After doCli.sortTips the type
    ''' udtCli.atualTip is read again, and both combo lists are rebuilt from their start.
    ''' </summary>
    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles sortTips.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' sortTips clears stopCmd, so getTip reads afterwards.
        doCli.sortTips(udtCli.totTips, udtCli.hdlTip, stopCmd)
        Cursor.Current = Cursors.Default
        Call getTip()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Only the clients inside the current type are sorted: totalTitsInTip records starting from
    ''' FirstTit, with hdlTit passed along.
    ''' </summary>
    Private Sub sortTits_Click(sender As Object, e As EventArgs) Handles sortTits.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doCli.sortTits(udtCli.totalTitsInTip, udtCli.FirstTit, udtCli.hdlTit, stopCmd)
        Cursor.Current = Cursors.Default
        ' atualTit is reset to FirstTit so getTit shows the type's first client once the sort is
        ' done.
        udtCli.atualTit = udtCli.FirstTit
        Call getTit()
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    ''' <summary>
    ''' An explicit save is just chkChgs under the stopCmd guard. Nothing is written unless an edit
    ''' has set ynTextChg.
    ''' </summary>
    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) Handles bAtualizarRec.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Call chkChgs()
        stopCmd = False
    End Sub

    Private Sub btnPastPic_Click(sender As Object, e As EventArgs) Handles contxPastPic.Click, btnPastPic.Click
        ' Pending edits are saved before the photo can be replaced.
        Call chkChgs()
        ' 7 is the value of DialogResult.No, so a No answer keeps the existing photo, as in the
        ' other picture handlers.
        If picCli.Image IsNot Nothing Then
            If msgBox_DelImagens() = 7 Then Exit Sub 'nao substitui imagen existente
        End If
        Try
            ' The clipboard image is shown first and then handed to colarPics for the client's
            ' file, built from udtCli.path, numPic and ".jpg". If the clipboard holds no image,
            ' nothing changes.
            If Clipboard.ContainsImage() Then
                picCli.Image = My.Computer.Clipboard.GetImage
                Call colarPics(udtCli.path & udtCli.numPic & ".jpg", picCli)
            End If
        Catch ex As Exception 'tentativa de colar uma imagem muito grande para o disco rigido
            Call msgBox_BigImagem()
        End Try
    End Sub

    Private Sub contxCopyPic_Click(sender As Object, e As EventArgs) Handles contxCopyPic.Click
        Try
            ' Clipboard errors are dropped without a message, and the photo itself is not touched.
            If Not picCli.Image Is Nothing Then My.Computer.Clipboard.SetImage(picCli.Image)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picture editor on the current client's file while stopCmd is held. The path is
    ''' left in pathAtualPic before myPicEditor is called, because that call takes no argument.
    ''' </summary>
    Private Sub contxAmpliarPic_Click(sender As Object, e As EventArgs) Handles contxAmpliarPic.Click, picCli.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        Try
            pathAtualPic = udtCli.path & udtCli.numPic & ".jpg"
            mMDIParent.myPicEditor()
        Catch ex As Exception
        End Try
        stopCmd = False
    End Sub

    Private Sub contxSavePic_Click(sender As Object, e As EventArgs) Handles contxSavePic.Click
        ' A photo can't be saved while a new type or client is being added.
        If ynAddTip Or ynAddTit Then Exit Sub
        If picCli.Image Is Nothing Then Exit Sub
        ' SavePic receives only the picture box, so its image is what gets saved.
        SavePic(picCli)
    End Sub

    Private Sub contxInsertPic_Click(sender As Object, e As EventArgs) Handles contxInsertPic.Click
        chkChgs()
        Try
            ' Asks only when a photo is already shown. A No leaves it in place; otherwise
            ' inserirPic writes to the same per-client file name as paste and delete.
            If Not picCli.Image Is Nothing Then If msgBox_DelImagens() = DialogResult.No Then Exit Sub
            inserirPic(udtCli.path & udtCli.numPic & ".jpg", picCli)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deleting is refused during an add, like saving. With no photo shown, nothing is asked or
    ''' deleted.
    ''' </summary>
    Private Sub contxDelPic_Click(sender As Object, e As EventArgs) Handles contxDelPic.Click
        If ynAddTip Or ynAddTit Then Exit Sub
        If Not picCli.Image Is Nothing Then
            If msgBox_DelImagens() = DialogResult.No Then Exit Sub
            ' Kill_Image gets both the file name and the picture box, so the file and the
            ' displayed image are handled together.
            Kill_Image(udtCli.path & udtCli.numPic & ".jpg", picCli)
        End If
    End Sub

    Private Sub picCli_MouseHover(sender As Object, e As EventArgs) Handles picCli.MouseHover
        ' The path is rebuilt on every hover, so the tooltip follows whichever client is loaded.
        ToolTip1.SetToolTip(picCli, udtCli.path & udtCli.numPic & ".jpg")
    End Sub

    Private Sub Print_Img_Click(sender As Object, e As EventArgs) Handles Print_Img.Click
        ' The dialog is tied to PrintImagens before the checks. With no photo, or while another
        ' command holds stopCmd, nothing is printed and the guard is left untouched.
        dlgPrintPic.Document = PrintImagens
        If picCli.Image Is Nothing Then Exit Sub
        If stopCmd Then Exit Sub
        stopCmd = True
        ' Printing starts only on OK. A print error is shown by message box, and stopCmd is
        ' released either way.
        If dlgPrintPic.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                PrintImagens.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If
        stopCmd = False
    End Sub

    Private Sub PrintImagens_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        ' The photo once, top-left, at its own size: one page.
        e.Graphics.DrawImage(picCli.Image, 0, 0)
    End Sub

    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
        Try
            ' GetColor starts from the colour of the current selection. The chosen colour is
            ' stored in the settings and applied to the whole pane's ForeColor, not only to the
            ' selection.
            My.Settings.rtfCli_ForeColor = GetColor(rtfDoc.SelectionColor)
            rtfDoc.ForeColor = My.Settings.rtfCli_ForeColor
        Catch exp As Exception
        End Try
    End Sub

    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
        Try
            ' The current background is the starting choice. The result is stored in the settings
            ' so the pane keeps it, and any error leaves both unchanged.
            My.Settings.rtfCli_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfCli_BackColor
        Catch exp As Exception
        End Try
    End Sub

    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            ' Only the background goes back to the starting colour.
            My.Settings.rtfCli_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfCli_BackColor
        Catch exp As Exception
        End Try
    End Sub

    Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click, WordWrapFalse.Click
        ' ynWrapDoc keeps the state for putsWrapDoc; the two menu checks stay exclusive.
        ynWrapDoc = sender Is WordWrapTrue
        WordWrapTrue.Checked = ynWrapDoc
        WordWrapFalse.Checked = Not ynWrapDoc
        putsWrapDoc()
    End Sub

    ''' <summary>
    ''' Only rtfDoc follows the wrap choice; the numbered panes keep their own WordWrap.
    ''' </summary>
    Private Sub putsWrapDoc()
        rtfDoc.WordWrap = ynWrapDoc
    End Sub

End Class
