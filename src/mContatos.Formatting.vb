' Routes edit-menu, toolbar, keyboard and ruler events on the contact form to the focused input
' box or to the rich text box rtfDoc. Clipboard commands test a fixed list of controls for focus
' and act on the first one found. Formatting handlers read the selection's current style, change
' it, write it back and mirror the result on the toolbar buttons, while rtfDoc_SelectionChanged
' does the reverse and refreshes buttons, font boxes and ruler from the selection. Two form flags
' are shared: yStopCBOs makes the rtfDoc event handlers return at once during clipboard edits, and
' stopCmd stops a guarded command from running again while it is still busy. Navigation handlers
' call chkChgs before they move the current position in udtFic and reload it.
Imports caSharp

Partial Public Class mContatos
    Inherits System.Windows.Forms.Form


#Region " EDIT MENU READ STATES AND RICHTEXT COMMANDS, GENERAL FIC | PIC "

    '-------------------------EDIT COMMANDS----------------------------- 
    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) _
      Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        ' Raising yStopCBOs makes the rtfDoc KeyDown, MouseUp and SelectionChanged handlers return
        ' at once while the selection changes. It is lowered again at the end of the method.
        yStopCBOs = True
        ' Only the first control found with focus is acted on. If none of the listed controls has
        ' focus, nothing happens.
        If TextTip.Focused Then
            TextTip.SelectAll()
        ElseIf TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf rtfDoc.Focused Then
            rtfDoc.SelectAll()
        ElseIf cxProfissao.Focused Then
            cxProfissao.SelectAll()
        ElseIf cxDataNasce.Focused Then
            cxDataNasce.SelectAll()
        ElseIf cxMail.Focused Then
            cxMail.SelectAll()
        ElseIf cxSite.Focused Then
            cxSite.SelectAll()
        ElseIf cxCompanyName.Focused Then
            cxCompanyName.SelectAll()
        ElseIf cxAddress.Focused Then
            cxAddress.SelectAll()
        ElseIf cxCity.Focused Then
            cxCity.SelectAll()
        ElseIf cxStateProvince.Focused Then
            cxStateProvince.SelectAll()
        ElseIf cxPostalCode.Focused Then
            cxPostalCode.SelectAll()
        ElseIf cxCountry.Focused Then
            cxCountry.SelectAll()
        ElseIf cxTeleMovel.Focused Then
            cxTeleMovel.SelectAll()
        End If
        yStopCBOs = False
    End Sub

    Private Sub btnCut_Click(sender As Object, e As EventArgs) _
        Handles btnCut.Click, mnuContextCut.Click
        ' Same guard as select-all: rtfDoc's SelectionChanged skips its toolbar refresh while text
        ' is removed.
        yStopCBOs = True
        If TextTit.Focused Then
            ' Each branch calls Cut only when something is selected, so an empty selection leaves
            ' the clipboard as it was.
            If TextTit.SelectionLength > 0 Then TextTit.Cut()

        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then TextTip.Cut()

        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then rtfDoc.Cut()

        ElseIf cxProfissao.Focused Then
            If cxProfissao.SelectionLength > 0 Then cxProfissao.Cut()

        ElseIf cxDataNasce.Focused Then
            If cxDataNasce.SelectionLength > 0 Then cxDataNasce.Cut()

        ElseIf cxMail.Focused Then
            If cxMail.SelectionLength > 0 Then cxMail.Cut()

        ElseIf cxSite.Focused Then
            If cxSite.SelectionLength > 0 Then cxSite.Cut()

        ElseIf cxCompanyName.Focused Then
            If cxCompanyName.SelectionLength > 0 Then cxCompanyName.Cut()

        ElseIf cxAddress.Focused Then
            If cxAddress.SelectionLength > 0 Then cxAddress.Cut()

        ElseIf cxCity.Focused Then
            If cxCity.SelectionLength > 0 Then cxCity.Cut()

        ElseIf cxStateProvince.Focused Then
            If cxStateProvince.SelectionLength > 0 Then cxStateProvince.Cut()

        ElseIf cxPostalCode.Focused Then
            If cxPostalCode.SelectionLength > 0 Then cxPostalCode.Cut()

        ElseIf cxCountry.Focused Then
            If cxCountry.SelectionLength > 0 Then cxCountry.Cut()

        ElseIf cxTeleMovel.Focused Then
            If cxTeleMovel.SelectionLength > 0 Then cxTeleMovel.Cut()
        End If
        yStopCBOs = False
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) _
      Handles btnCopy.Click, mnuContextCopy.Click
        ' Copy does not touch yStopCBOs. rtfDoc goes through copyRTF, and every other control goes
        ' through copyText. Both are called only for a non-empty selection.
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then copyText(TextTit)

        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then copyText(TextTip)

        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)

        ElseIf cxProfissao.Focused Then
            If cxProfissao.SelectionLength > 0 Then copyText(cxProfissao)

        ElseIf cxDataNasce.Focused Then
            If cxDataNasce.SelectionLength > 0 Then copyText(cxDataNasce)

        ElseIf cxMail.Focused Then
            If cxMail.SelectionLength > 0 Then copyText(cxMail)

        ElseIf cxSite.Focused Then
            If cxSite.SelectionLength > 0 Then copyText(cxSite)

        ElseIf cxCompanyName.Focused Then
            If cxCompanyName.SelectionLength > 0 Then copyText(cxCompanyName)

        ElseIf cxAddress.Focused Then
            If cxAddress.SelectionLength > 0 Then copyText(cxAddress)

        ElseIf cxCity.Focused Then
            If cxCity.SelectionLength > 0 Then copyText(cxCity)

        ElseIf cxStateProvince.Focused Then
            If cxStateProvince.SelectionLength > 0 Then copyText(cxStateProvince)

        ElseIf cxPostalCode.Focused Then
            If cxPostalCode.SelectionLength > 0 Then copyText(cxPostalCode)

        ElseIf cxCountry.Focused Then
            If cxCountry.SelectionLength > 0 Then copyText(cxCountry)

        ElseIf cxTeleMovel.Focused Then
            If cxTeleMovel.SelectionLength > 0 Then copyText(cxTeleMovel)
        End If
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) _
      Handles btnPaste.Click, mnuContextPast.Click
        ' Paste is called on the focused control without first checking what the clipboard holds.
        yStopCBOs = True
        If TextTip.Focused Then
            TextTip.Paste()
        ElseIf TextTit.Focused Then
            TextTit.Paste()
        ElseIf rtfDoc.Focused Then
            rtfDoc.Paste()
        ElseIf cxProfissao.Focused Then
            cxProfissao.Paste()
        ElseIf cxDataNasce.Focused Then
            cxDataNasce.Paste()
        ElseIf cxMail.Focused Then
            cxMail.Paste()
        ElseIf cxSite.Focused Then
            cxSite.Paste()
        ElseIf cxCompanyName.Focused Then
            cxCompanyName.Paste()
        ElseIf cxAddress.Focused Then
            cxAddress.Paste()
        ElseIf cxCity.Focused Then
            cxCity.Paste()
        ElseIf cxStateProvince.Focused Then
            cxStateProvince.Paste()
        ElseIf cxPostalCode.Focused Then
            cxPostalCode.Paste()
        ElseIf cxCountry.Focused Then
            cxCountry.Paste()
        ElseIf cxTeleMovel.Focused Then
            cxTeleMovel.Paste()
        End If
        yStopCBOs = False
    End Sub

    Private Sub btnPastPic_Click(sender As Object, e As EventArgs) _
      Handles btnPastPic.Click, contxPastPic.Click
        ' stopCmd is a re-entry guard. A second click while this handler is still running returns
        ' at once, and stopCmd is cleared at the fim label.
        If stopCmd = True Then Exit Sub
        stopCmd = True
        ' Pending changes are handled by chkChgs before the picture box is replaced.
        chkChgs()

        If picFic.Image IsNot Nothing Then
            ' When a picture already exists the user is asked first. Answering No jumps straight
            ' to fim, so the image stays and the guard is still released.
            If msgBox_DelImagens() = Windows.Forms.DialogResult.No Then GoTo fim
        End If

        Try
            ' Nothing changes when the clipboard has no image. Otherwise the image is shown and
            ' handed to colarPics with a file name made from udtFic.path, udtFic.numPic and
            ' ".jpg". For example, path "dir\" and numPic 7 give "dir\7.jpg".
            If Clipboard.ContainsImage Then
                picFic.Image = My.Computer.Clipboard.GetImage()
                colarPics(udtFic.path & udtFic.numPic & ".jpg", picFic)
            End If
        Catch ex As Exception
            ' Any exception while reading the clipboard or in colarPics shows msgBox_BigImagem and
            ' then falls through to fim.
            msgBox_BigImagem()
        End Try

fim:
        stopCmd = False
    End Sub

    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) _
        Handles bAtualizarRec.Click
        ' The refresh button only runs chkChgs, using the same stopCmd guard as the paste-picture
        ' command.
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        stopCmd = False
    End Sub

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) _
      Handles btnUndo.Click, mnuContextUndo.Click
        yStopCBOs = True
        ' Undo and redo act only on rtfDoc. With any other control focused they do nothing.
        If rtfDoc.Focused Then rtfDoc.Undo()
        yStopCBOs = False
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) _
      Handles btnRedo.Click, mnuContextRedo.Click
        yStopCBOs = True
        If rtfDoc.Focused Then rtfDoc.Redo()
        yStopCBOs = False
    End Sub

    Private Sub corTexto_Click(sender As Object, e As EventArgs) _
        Handles corTexto.Click
        Try
            ' GetColor is passed the current selection colour as its starting value. Its result
            ' goes to SelectionColor2, and any exception is swallowed, leaving the text unchanged.
            rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub corDestaque_Click(sender As Object, e As EventArgs) _
        Handles corDestaque.Click
        Try
            rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) _
        Handles estiloTacaPonto.Click
        ' This sets only the underline style of the selection. Whether underlining is on is
        ' toggled separately through btnUnderline.
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) _
        Handles estiloOnda.Click
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub

    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) _
      Handles cxCorTexto.Click
        Try
            ' The choice is stored in My.Settings and applied to the whole control's ForeColor,
            ' although the dialog starts from the selection colour.
            My.Settings.rtfFic_ForeColor = GetColor(rtfDoc.SelectionColor)
            ' ForeColor is first set to Black, so the next assignment always changes the colour
            ' from Black to the stored one.
            rtfDoc.ForeColor = Color.Black
            rtfDoc.ForeColor = My.Settings.rtfFic_ForeColor
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) _
      Handles cxCorFundo.Click
        Try
            ' Unlike the text-colour command, the dialog starts from the control's own BackColor.
            ' The result is stored in settings and then applied.
            My.Settings.rtfFic_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfFic_BackColor
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBold_Click(sender As Object, e As EventArgs) _
      Handles btnBold.Click
        Try
            ' Each toggle reads the selection's CharStyle, flips one flag and assigns the whole
            ' style back, so the other flags are written with their current values. The button's
            ' Checked state is set to the new value of that flag.
            If rtfDoc.SelectionCharStyle.Bold Then
                btnBold.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnBold.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) _
        Handles btnUnderline.Click
        Try
            ' Same read-flip-write pattern as bold, for underline.
            If rtfDoc.SelectionCharStyle.Underline Then
                btnUnderline.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnUnderline.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnItalic_Click(sender As Object, e As EventArgs) _
        Handles btnItalic.Click
        Try
            If rtfDoc.SelectionCharStyle.Italic Then
                btnItalic.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnItalic.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) _
        Handles btnStrikeThrough.Click
        Try
            ' Same pattern for strikeout. Any exception leaves both the text and the button
            ' unchanged after Checked has been set.
            If rtfDoc.SelectionCharStyle.Strikeout Then
                btnStrikeThrough.Checked = False
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnStrikeThrough.Checked = True
                Dim cs As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bAlignLeft_Click(sender As Object, e As EventArgs) _
        Handles bAlignLeft.Click
        ' Each alignment handler applies its alignment to the selection and leaves exactly one of
        ' the four alignment buttons checked.
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left
        bAlignLeft.Checked = True
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) _
        Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = True
        bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) _
        Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right
        bAlignLeft.Checked = False
        bAlignRight.Checked = True
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(sender As Object, e As EventArgs) _
        Handles bJustify.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = True
    End Sub

    Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) _
        Handles btnNumberedList.Click
        Try
            ' The branch is chosen from the button's Checked state, not from the paragraph's list
            ' type. rtfDoc_SelectionChanged keeps the two in step. Turning the list on unchecks
            ' the bullet button, so at most one list button is lit.
            If btnNumberedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New ExtendedRichTextBox.ParaListStyle
                lstStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                lstStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                rtfDoc.SelectionListType = lstStyle
            Else
                btnBulletedList.Checked = False
                btnNumberedList.Checked = True
                Dim lstStyle As New ExtendedRichTextBox.ParaListStyle
                ' Numbered lists always use the ParentheticalDecimal style.
                lstStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                lstStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                rtfDoc.SelectionListType = lstStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) _
        Handles btnBulletedList.Click
        Try
            ' This mirrors the numbered-list handler: Checked decides between clearing the list
            ' (type None) and applying a Bullet list, and the numbered button is always unchecked.
            If btnBulletedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New ExtendedRichTextBox.ParaListStyle
                lstStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                lstStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                rtfDoc.SelectionListType = lstStyle
            Else
                btnBulletedList.Checked = True
                btnNumberedList.Checked = False
                Dim lstStyle As New ExtendedRichTextBox.ParaListStyle
                lstStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                lstStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                rtfDoc.SelectionListType = lstStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " FICHEIRO NOVO, LOAD, FIRES, NAVEGA FIC "

    Private Sub firstTit_Click(sender As Object, e As EventArgs) _
      Handles firstTit.Click
        ' chkChgs runs even when the position will not change.
        chkChgs()
        ' If the current title is already the first, the handler returns without calling getTit.
        If udtFic.atualTit = udtFic.firstTit Then Exit Sub
        udtFic.atualTit = udtFic.firstTit
        getTit()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) _
    Handles previousTit.Click
        chkChgs()
        ' Moving back is refused only when the current title equals udtFic.firstTit. Otherwise the
        ' current title becomes the value held in udtFic.backTit.
        If udtFic.atualTit = udtFic.firstTit Then Exit Sub
        udtFic.atualTit = udtFic.backTit
        getTit()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) _
      Handles nextTit.Click
        chkChgs()
        ' Moving forward is refused at udtFic.lastTit. Otherwise the current title becomes
        ' udtFic.nextTit.
        If udtFic.atualTit = udtFic.lastTit Then Exit Sub
        udtFic.atualTit = udtFic.nextTit
        getTit()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) _
      Handles lastTit.Click
        chkChgs()
        If udtFic.atualTit = udtFic.lastTit Then Exit Sub
        udtFic.atualTit = udtFic.lastTit
        getTit()
    End Sub

    Private Sub newTip_Click(sender As Object, e As EventArgs) _
      Handles newTip.Click
        If stopCmd = True Then Exit Sub
        ' stopCmd covers only the chkChgs call. It is released before the limit check and before
        ' the new record is created.
        stopCmd = True
        chkChgs()
        stopCmd = False
        ' Without a login licence, creation is capped by udtFic.totTits. For example, 9 lets the
        ' new record through, while 10 or more shows msgBox10Maximo and stops.
        If Not udtLic.ylicenca_FromLogin And udtFic.totTits >= 10 Then
            msgBox10Maximo()
            Exit Sub
        End If
        newTipClik()
    End Sub

    Private Sub newTit_Click(sender As Object, e As EventArgs) _
      Handles newTit.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        stopCmd = False
        ' Same cap as newTip_Click, also tested against udtFic.totTits.
        If Not udtLic.ylicenca_FromLogin And udtFic.totTits >= 10 Then
            msgBox10Maximo()
            Exit Sub
        End If
        newTitClik()
    End Sub

    Private Sub atrasSch_Click(sender As Object, e As EventArgs) _
      Handles atrasSch.Click
        ' yForward holds the direction that searchAny reads. It must be set before the call.
        yForward = False
        searchAny()
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) _
      Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub

    Private Sub firstTip_Click(sender As Object, e As EventArgs) _
      Handles firstTip.Click
        chkChgs()
        ' Tip positions run from 1 to udtFic.totTips. Asking for the first tip when already there
        ' does not reload.
        If udtFic.atualTip = 1 Then Exit Sub
        udtFic.atualTip = 1
        getTip()
    End Sub

    Private Sub previousTip_Click(sender As Object, e As EventArgs) _
      Handles previousTip.Click
        chkChgs()
        If udtFic.atualTip = 1 Then Exit Sub
        ' A step back is refused at 1. From 3, for example, it moves to 2 and calls getTip.
        udtFic.atualTip -= 1
        getTip()
    End Sub

    Private Sub nextTip_Click(sender As Object, e As EventArgs) _
      Handles nextTip.Click
        chkChgs()
        ' A step forward is refused at totTips. For example, atualTip 2 with totTips 3 moves to 3,
        ' and a second click then does nothing.
        If udtFic.atualTip = udtFic.totTips Then Exit Sub
        udtFic.atualTip += 1
        getTip()
    End Sub

    Private Sub lastTip_Click(sender As Object, e As EventArgs) _
      Handles lastTip.Click
        chkChgs()
        If udtFic.atualTip = udtFic.totTips Then Exit Sub
        udtFic.atualTip = udtFic.totTips
        getTip()
    End Sub

#End Region

#Region " RICHTEXT HYPERLINKS, KEYUP FORMATAR/ACENTOS, KEYDOWN & MOUSEUP SHOP CONTEXTMENU, SELECTIONCHANGED "

    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) _
        Handles rtfDoc.LinkClicked
        ' The clicked link's text is passed unchanged to site_to.
        site_to(e.LinkText)
    End Sub

    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) _
      Handles rtfDoc.KeyDown
        ' Keyboard shortcuts are ignored while yStopCBOs is raised.
        If yStopCBOs Then Exit Sub
        If e.Control AndAlso e.KeyCode = Keys.B Then btnBold.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.I Then
            btnItalic.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.Control AndAlso e.KeyCode = Keys.U Then btnUnderline.PerformClick()
    End Sub

    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) _
      Handles rtfDoc.MouseUp
        If yStopCBOs Then Exit Sub
        If e.Button = MouseButtons.Right Then
            ' A right click over a selection of one or more embedded objects shows the width read
            ' from sizel of the selected object.
            If rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject().sizel.Width))
            End If
        End If
    End Sub

    Private Sub rtfDoc_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rtfDoc.SelectionChanged
        ' Skipped while a clipboard command runs. Otherwise every toolbar and ruler control is
        ' refreshed from the new selection, and any exception in the outer Try stops the rest of
        ' the refresh.
        If yStopCBOs Then Exit Sub
        Try
            'update read states toolbar
            If rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = True
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = False
                bAlignRight.Checked = True
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            Else
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            End If

            ' The ruler's tab marks are set from the selection's tab stops.
            rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

            Try
                ' The font size is rounded with Convert.ToInt32, which rounds halves to even: 10.5
                ' shows as 10 and 11.5 as 12. If reading the font throws, the box is cleared.
                cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString
            Catch
                cboFontSize.Text = Nothing
            End Try
            Try
                cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch
                cboFontName.Text = Nothing
            End Try

            ' With a font name, each style button is enabled only if the family supports that
            ' style, and unsupported styles are also unchecked. With no name, all four are
            ' unchecked but their Enabled state is left as it was.
            If Not cboFontName.Text = "" Then
                ' A name that is not an installed family makes the FontFamily constructor throw.
                ' The outer Catch then skips the indents, list buttons and UpdateObjects.
                Dim ff As New FontFamily(cboFontName.Text)
                If ff.IsStyleAvailable(FontStyle.Bold) Then
                    btnBold.Enabled = True
                    btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    btnBold.Enabled = False
                    btnBold.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Italic) Then
                    btnItalic.Enabled = True
                    btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    btnItalic.Enabled = False
                    btnItalic.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Underline) Then
                    btnUnderline.Enabled = True
                    btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    btnUnderline.Enabled = False
                    btnUnderline.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Strikeout) Then
                    btnStrikeThrough.Enabled = True
                    btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    btnStrikeThrough.Enabled = False
                    btnStrikeThrough.Checked = False
                End If
                ff.Dispose()
            Else
                btnBold.Checked = False
                btnItalic.Checked = False
                btnUnderline.Checked = False
                btnStrikeThrough.Checked = False
            End If

            ' Indents are read only when the selection is shorter than the text length minus one.
            ' With 100 characters, a selection of 99 or 100 leaves the ruler as it was, while 98
            ' updates it.
            If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then
                ' rtfDoc holds the hanging indent relative to the left indent, while the ruler
                ' holds it as an absolute position, hence the added LeftIndent. For example, with
                ' 4 dots per millimetre, SelectionIndent 40 gives LeftIndent 10, and
                ' SelectionHangingIndent 20 gives 5 + 10 = 15.
                rulerDoc.LeftIndent = CInt(rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter)
                rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + rulerDoc.LeftIndent
                rulerDoc.RightIndent = CInt(rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter)
            End If

            ' Only Bullet lights the bullet button, Numbered and Custom light the numbered
            ' button, and alpha and roman lists clear both.
            Select Case rtfDoc.SelectionListType.Type
                Case ExtendedRichTextBox.ParaListStyle.ListType.None
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = True

                Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False

            End Select

            ' UpdateObjects is the last step and runs only when nothing above threw.
            rtfDoc.UpdateObjects()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' The event arguments are not used, and the values are read back from rulerDoc. This
        ' reverses the conversion in SelectionChanged: LeftIndent 10 and LeftHangingIndent 15 at 4
        ' dots per millimetre give SelectionIndent 40 and a hanging indent of 60 - 40 = 20.
        rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub

    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            ' NewValue is not used. Each product is rounded with CInt before the subtraction, so
            ' the hanging indent stays relative to the left indent.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch
        End Try
    End Sub

    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            ' A change in the left indent also moves the hanging indent, since the relative
            ' difference must be written again from the ruler's two positions.
            rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch
        End Try
    End Sub

    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            ' The right indent is converted from ruler millimetres to rtfDoc units with the same
            ' DotsPerMillimeter factor, and failures are ignored.
            rtfDoc.SelectionRightIndent = CInt(rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)
        Catch
        End Try
    End Sub

#End Region

End Class
