' Event handlers for a rich-text editor form that also shows one picture and a caption: they
' insert and print the picture, toggle character and paragraph formatting, keep the toolbar, ruler
' and font boxes in step with the selection, and run find, replace and count over the text. The
' stopCmd flag stops a command handler from running again while it is still running. The yStopCBOs
' flag tells the selection, key and mouse handlers to do nothing while undo or redo changes the
' text. rtfFinds, built by Match_Case, is what both searches pass to Find. lastFind keeps the
' search position between FindAndReplace calls.
Imports System.IO
Imports System.Windows
Imports caBasic.caBasic
Imports caSharp.ExtendedRichTextBox

Partial Public Class mIllustrated
    Inherits System.Windows.Forms.Form


    Private Sub contxInsertPic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles contxInsertPic.Click
        ' Leaves at once if another command is running, so a second click can't start a second
        ' insert. Every path that goes on must clear stopCmd before it returns.
        If stopCmd = True Then Exit Sub
        stopCmd = True

        ' Pending changes are checked before the picture is replaced, so they are dealt with while
        ' the old picture is still shown.
        chkChgs()


        If picIlus.Image Is Nothing Then
        Else
            ' When a picture is already shown, the user confirms its replacement. Only a No answer
            ' stops the insert, and stopCmd is cleared first so later commands are not locked out.
            Select Case msgBox_DelImagens()
                Case MsgBoxResult.No
                    stopCmd = False
                    Exit Sub
            End Select
        End If

        ' The file name is the illustration folder, then the current picture key, then ".jpg". For
        ' example, a path ending in a separator with key 7 gives a file named 7.jpg in that
        ' folder.
        inserirPic(udtIlu.path & udtIlu.atualPic & ".jpg", picIlus)

        ' Focus moves to the caption box so the user can type a caption for the new picture.
        Me.txLegenda.Focus()
        stopCmd = False
    End Sub

    Private Sub contxPrint_Click(sender As Object, e As EventArgs) Handles contxPrint.Click
        ' There is nothing to print without a picture. This check comes before stopCmd is set, so
        ' leaving here needs no cleanup.
        If picIlus.Image Is Nothing Then Exit Sub

        If stopCmd = True Then Exit Sub
        stopCmd = True

        ' The print dialog must point at this form's document so the printer the user picks is the
        ' one Print uses.
        dlgPrintPic.Document = Me.PrintImagens
        If dlgPrintPic.ShowDialog = DialogResult.OK Then
            ' A failed print is reported to the user; stopCmd is still cleared below.
            Try
                Me.PrintImagens.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If

        Me.stopCmd = False
    End Sub

    Private Sub PrintImagens_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        ' The picture is drawn once, at the top left corner of the page, at the image's own size.
        ' HasMorePages is never set, so each print job is a single page.
        e.Graphics.DrawImage(picIlus.Image, 0, 0)
    End Sub

    Private Sub bAtualizarRec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAtualizarRec.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        ' Runs the same check of pending changes as the insert command, inside the same stopCmd
        ' guard.
        chkChgs()
        stopCmd = False
    End Sub

    Private Sub bSchSubstituir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSchSubstituir.Click
        ' Each click shows or hides the search and replace panel.
        Me.myGroupBox.Visible = Not Me.myGroupBox.Visible
    End Sub

    ''' <summary>
    ''' Only works when the text box has focus, so a click while focus is in another control does
    ''' not undo there. yStopCBOs is raised around the call so the selection changes that undo
    ''' causes do not rewrite the toolbar and font boxes part way through.
    ''' </summary>
    Private Sub btnUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        If Me.rtfDoc.Focused Then
            yStopCBOs = True
            Me.rtfDoc.Undo()
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the undo handler: acts only on the focused text box and mutes selection syncing
    ''' during the redo.
    ''' </summary>
    Private Sub btnRedo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        If Me.rtfDoc.Focused Then
            yStopCBOs = True
            Me.rtfDoc.Redo()
            yStopCBOs = False
        End If
    End Sub

    Private Sub corTexto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles corTexto.Click
        Try
            ' GetColor is passed the current selection color, presumably as the starting choice.
            ' Any failure, such as a selection mixing colors, is dropped and the text is left
            ' unchanged.
            Me.rtfDoc.SelectionColor2 = GetColor(Me.rtfDoc.SelectionColor)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub corDestaque_Click(ByVal sender As Object, ByVal e As EventArgs) Handles corDestaque.Click
        Try
            ' Same pattern as the text color, applied to the highlight behind the selected text.
            Me.rtfDoc.SelectionBackColor2 = GetColor(Me.rtfDoc.SelectionBackColor)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub estiloTacaPonto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles estiloTacaPonto.Click
        ' Sets only the underline style. Whether underline is on is left to the underline toggle.
        Me.rtfDoc.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles estiloOnda.Click
        Me.rtfDoc.SelectionUnderlineStyle = UnderlineStyle.Wave
    End Sub

    Private Sub cxCorTexto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cxCorTexto.Click
        Try
            ' The chosen default text color is saved in the settings before it is applied, so it
            ' carries over to later sessions.
            My.Settings.rtfIlu_ForeColor = GetColor(Me.rtfDoc.SelectionColor)
            ' Black is set first so the next assignment is a real change of value unless the
            ' chosen color is black itself.
            Me.rtfDoc.ForeColor = Color.Black
            Me.rtfDoc.ForeColor = My.Settings.rtfIlu_ForeColor
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cxCorFundo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cxCorFundo.Click
        Try
            ' The background color is saved in the settings and then applied. The current
            ' background is passed to GetColor as the starting color.
            My.Settings.rtfIlu_BackColor = GetColor(Me.rtfDoc.BackColor)
            Me.rtfDoc.BackColor = My.Settings.rtfIlu_BackColor
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WordWrapTrue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WordWrapTrue.Click
        ' Each wrap command sets the flag, ticks its own menu item and clears the other, then
        ' applies the flag through putsWrapDoc so the two menu items never disagree.
        Me.ynWrapDoc = True
        Me.WordWrapTrue.Checked = True
        Me.WordWrapFalse.Checked = False
        putsWrapDoc()
    End Sub

    ''' <summary>
    ''' Applies ynWrapDoc to the text box. It is the only place here where WordWrap is set.
    ''' </summary>
    Private Sub putsWrapDoc()
        Me.rtfDoc.WordWrap = Me.ynWrapDoc
    End Sub

    Private Sub WordWrapFalse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WordWrapFalse.Click
        Me.ynWrapDoc = False
        Me.WordWrapTrue.Checked = False
        Me.WordWrapFalse.Checked = True
        putsWrapDoc()
    End Sub

    Private Sub btnBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBold.Click
        Try
            ' Each style toggle reads the selection's CharStyle, flips one attribute, and writes
            ' the whole style back. The attribute has to be set on a copy and then assigned,
            ' because changing the returned value alone does not reach the text. The button's
            ' check mark is set to the new state, and any exception is dropped.
            If Me.rtfDoc.SelectionCharStyle.Bold Then
                Me.btnBold.Checked = False
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Bold = False
                Me.rtfDoc.SelectionCharStyle = oStyle
            Else
                Me.btnBold.Checked = True
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Bold = True
                Me.rtfDoc.SelectionCharStyle = oStyle
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnderline.Click
        Try
            ' Same read, flip and write-back as bold, for underline.
            If Me.rtfDoc.SelectionCharStyle.Underline Then
                Me.btnUnderline.Checked = False
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Underline = False
                Me.rtfDoc.SelectionCharStyle = oStyle
            Else
                Me.btnUnderline.Checked = True
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Underline = True
                Me.rtfDoc.SelectionCharStyle = oStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnItalic.Click
        Try
            ' Same read, flip and write-back as bold, for italic.
            If Me.rtfDoc.SelectionCharStyle.Italic Then
                Me.btnItalic.Checked = False
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Italic = False
                Me.rtfDoc.SelectionCharStyle = oStyle
            Else
                Me.btnItalic.Checked = True
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Italic = True
                Me.rtfDoc.SelectionCharStyle = oStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnStrikeThrough_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStrikeThrough.Click
        Try
            ' Same read, flip and write-back as bold, for strikeout.
            If Me.rtfDoc.SelectionCharStyle.Strikeout Then
                Me.btnStrikeThrough.Checked = False
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Strikeout = False
                Me.rtfDoc.SelectionCharStyle = oStyle
            Else
                Me.btnStrikeThrough.Checked = True
                Dim oStyle As CharStyle = Me.rtfDoc.SelectionCharStyle
                oStyle.Strikeout = True
                Me.rtfDoc.SelectionCharStyle = oStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Left is the value used for left alignment; the four alignment buttons stay mutually
    ''' exclusive.
    ''' </summary>
    Private Sub bAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAlignLeft.Click
        Me.rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left
        Me.bAlignLeft.Checked = True
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAlignCenter.Click
        ' As with left alignment, the chosen button is checked and the other three are cleared.
        ' SelectionChanged enforces the same rule when the caret moves.
        Me.rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = True
        Me.bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAlignRight.Click
        ' Right alignment follows the same one-of-four rule.
        Me.rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = True
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bJustify.Click
        ' Justify follows the same one-of-four rule. It uses the extended box's alignment values,
        ' because the standard HorizontalAlignment has no justify.
        Me.rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = True
    End Sub

    Private Sub btnNumberedList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNumberedList.Click
        Try
            ' The button's own check mark decides the action. If checked, the list is removed with
            ' type None and both list buttons are cleared. If not, a plain numbered list is
            ' applied, and the bullet button is cleared because a paragraph holds only one list
            ' type.
            If Me.btnNumberedList.Checked Then
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = False
                Dim oList As New caSharp.ExtendedRichTextBox.ParaListStyle
                oList.Type = ParaListStyle.ListType.None
                oList.Style = (ParaListStyle.ListStyle.RightAligned Or ParaListStyle.ListStyle.TabNumber)
                Me.rtfDoc.SelectionListType = oList
            Else
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = True
                Dim oList As New caSharp.ExtendedRichTextBox.ParaListStyle
                oList.Type = ParaListStyle.ListType.Numbered
                oList.Style = (ParaListStyle.ListStyle.None)
                Me.rtfDoc.SelectionListType = oList
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBulletedList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBulletedList.Click
        Try
            ' Switching off uses the None type, which SelectionChanged shows as no list.
            If Me.btnBulletedList.Checked Then
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = False
                Dim oList As New caSharp.ExtendedRichTextBox.ParaListStyle
                oList.Type = ParaListStyle.ListType.None
                oList.Style = ParaListStyle.ListStyle.None
                Me.rtfDoc.SelectionListType = oList
            Else
                Me.btnBulletedList.Checked = True
                Me.btnNumberedList.Checked = False
                Dim oList As New caSharp.ExtendedRichTextBox.ParaListStyle
                oList.Type = ParaListStyle.ListType.Bullet
                oList.Style = (ParaListStyle.ListStyle.RightAligned Or
                             ParaListStyle.ListStyle.TabNumber)
                Me.rtfDoc.SelectionListType = oList
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rtfDoc_LinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        ' Passes the clicked link text to site_to, which opens it.
        site_to(e.LinkText)
    End Sub

    Private Sub rtfDoc_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtfDoc.KeyDown
        'Ctrl + B
        'Ctrl + I
        'Ctrl + U

        If Me.yStopCBOs Then Exit Sub

        If e.Control AndAlso e.KeyCode = Keys.B Then
            btnBold.PerformClick()
        End If

        If e.Control AndAlso e.KeyCode = Keys.I Then
            btnItalic.PerformClick()
            e.SuppressKeyPress = True
        End If

        If e.Control AndAlso e.KeyCode = Keys.U Then
            btnUnderline.PerformClick()
        End If
    End Sub

    Private Sub rtfDoc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtfDoc.MouseUp
        If Me.yStopCBOs Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click on a selected embedded object, one or several, shows that object's
            ' sizel width in a message box.
            If Me.rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse
            Me.rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(Me.rtfDoc.SelectedObject.sizel.Width))
            End If
        End If
    End Sub

    Private Sub rtfDoc_SelectionChanged(sender As Object, e As System.EventArgs) Handles rtfDoc.SelectionChanged
        'Caso yStopCBOs = True, define que eu controlo na ação
        If Me.yStopCBOs Then Exit Sub

        ' Rebuilds every toolbar state from the new selection. Any failure is dropped, so the
        ' controls may keep their old state but the editor keeps running.
        Try
            'setup paragraph formatting buttons
            If rtfDoc.SelectionAlignment = RichTextAlign.Left Then
                Me.bAlignLeft.Checked = True
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = RichTextAlign.Center Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = True
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = RichTextAlign.Right Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = True
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = RichTextAlign.Justify Then
                Me.bAlignLeft.Checked = False
                Me.bAlignRight.Checked = False
                Me.bAlignCenter.Checked = False
                Me.bJustify.Checked = True
            Else
                ' Any other alignment value, such as the result for a selection spanning mixed
                ' paragraphs, shows as left.
                Me.bAlignLeft.Checked = True
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            End If

            'ruler positioning
            rulerDoc.SetTabPositionsInPixels(Me.rtfDoc.SelectionTabs)

            'show current font size
            Try
                ' The point size is rounded to a whole number with Convert.ToInt32, which rounds
                ' halves to even: 10.5 shows as 10 and 11.5 as 12. A selection with mixed fonts
                ' makes this fail, and the box is then left empty.
                cboFontSize.Text = Convert.ToInt32(Me.rtfDoc.SelectionFont2.Size).ToString
            Catch ex As Exception
                Me.cboFontSize.Text = Nothing
            End Try

            'show current font
            Try
                Me.cboFontName.Text = Me.rtfDoc.SelectionFont2.Name
            Catch ex As Exception
                Me.cboFontName.Text = Nothing
            End Try


            'setup font style buttons
            If Me.cboFontName.Text <> "" Then
                Dim oFontFa As New FontFamily(Me.cboFontName.Text)
                If oFontFa.IsStyleAvailable(FontStyle.Bold) Then
                    Me.btnBold.Enabled = True
                    Me.btnBold.Checked = Me.rtfDoc.SelectionCharStyle.Bold
                Else
                    Me.btnBold.Enabled = False
                    Me.btnBold.Checked = False
                End If
                If oFontFa.IsStyleAvailable(FontStyle.Italic) Then
                    Me.btnItalic.Enabled = True
                    Me.btnItalic.Checked = Me.rtfDoc.SelectionCharStyle.Italic
                Else
                    Me.btnItalic.Enabled = False
                    Me.btnItalic.Checked = False
                End If
                If oFontFa.IsStyleAvailable(FontStyle.Underline) Then
                    Me.btnUnderline.Enabled = True
                    Me.btnUnderline.Checked = Me.rtfDoc.SelectionCharStyle.Underline
                Else
                    Me.btnUnderline.Enabled = False
                    Me.btnUnderline.Checked = False
                End If
                If oFontFa.IsStyleAvailable(FontStyle.Strikeout) Then
                    Me.btnStrikeThrough.Enabled = True
                    Me.btnStrikeThrough.Checked = Me.rtfDoc.SelectionCharStyle.Strikeout
                Else
                    Me.btnStrikeThrough.Enabled = False
                    Me.btnStrikeThrough.Checked = False
                End If
                ' The FontFamily is disposed straight away because it is created on every
                ' selection change.
                oFontFa.Dispose()
            Else
                Me.btnBold.Checked = False
                Me.btnItalic.Checked = False
                Me.btnUnderline.Checked = False
                Me.btnStrikeThrough.Checked = False
            End If

            'setup indent ruler
            If Me.rtfDoc.SelectionLength < (Me.rtfDoc.TextLength - 1) Then
                ' The box gives indents in pixels and the ruler works in millimetres, so each
                ' value is divided by DotsPerMillimeter. The box's hanging indent is relative to
                ' the left indent, while the ruler's is absolute, so the left indent is added. At
                ' 4 dots per mm, an indent of 40 and a hanging indent of 20 give 10 and 15.
                Me.rulerDoc.LeftIndent = Me.rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter
                Me.rulerDoc.LeftHangingIndent = CInt(Me.rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + Me.rulerDoc.LeftIndent
                Me.rulerDoc.RightIndent = Me.rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter
            End If

            'setup numbered bullet list formatting buttons
            Select Case rtfDoc.SelectionListType.Type
                Case Is = ParaListStyle.ListType.None 'rtfNone
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.LowerLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.UpperLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.LowerRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.UpperRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.Bullet 'bullets
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = True
                Case Is = ParaListStyle.ListType.Numbered 'numbers
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
                Case Is = ParaListStyle.ListType.Custom 'mix with last
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
            End Select
            Me.rtfDoc.UpdateObjects()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub rulerDoc_BothLeftIndentsChanged(ByVal LeftIndent As Integer, ByVal HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' The inverse of the SelectionChanged mapping: millimetres times DotsPerMillimeter gives
        ' pixels, and the left indent is subtracted so the box gets a relative hanging indent.
        ' With 4 dots per mm, ruler values of 10 and 15 give 40 and 60 minus 40, which is 20.
        Me.rtfDoc.SelectionIndent = Me.rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
        Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub

    Private Sub rulerDoc_LeftHangingIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            ' The event's NewValue is not used. The handler reads both markers from the ruler and
            ' rounds each product to a pixel before subtracting.
            Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_LeftIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            ' Moving the left marker also changes the hanging indent the box stores, because that
            ' indent is relative. It must be recomputed in the same step or the first line would
            ' move with it.
            Me.rtfDoc.SelectionIndent = Me.rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
            Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_RightIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            ' The right indent has no relative part, so a single conversion from millimetres to
            ' pixels is enough.
            Me.rtfDoc.SelectionRightIndent = Me.rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter
        Catch ex As Exception
        End Try
    End Sub

#Region "setup font and size"
    Private Sub cboFontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFontName.SelectedIndexChanged
        If yStopCBOs Then Exit Sub

        Try
            ' Only applied when the combo box has focus, meaning the user picked a value. Text set
            ' by SelectionChanged does not reapply the font to the selection. A size that is not a
            ' whole number fails in Convert.ToInt32, and the change is dropped.
            If Me.cboFontName.Focused Then
                Me.rtfDoc.SelectionFont2 = New System.Drawing.Font(Me.cboFontName.Text, Convert.ToInt32(Me.cboFontSize.Text))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        If yStopCBOs Then Exit Sub

        Try
            If Me.cboFontSize.Focused Then
                ' Same rule as the font name: only a focused combo box applies, using the current
                ' name together with the new size.
                Me.rtfDoc.SelectionFont2 = New System.Drawing.Font(Me.cboFontName.Text, Convert.ToInt32(Me.cboFontSize.Text))
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub txLegenda_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txLegenda.TextChanged, dataLegenda.TextChanged
        ' Both caption boxes share this handler, so an edit to either one marks the caption as
        ' changed.
        Me.ynLegChg = True
    End Sub

    Private Sub reporCoresInicio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles reporCoresInicio.Click
        Try
            ' Restores the background color from the saved start-up setting and stores it again as
            ' the editor background.
            My.Settings.rtfIlu_BackColor = My.Settings.inicio_BackColor
            Me.rtfDoc.BackColor = My.Settings.rtfIlu_BackColor
        Catch ex As Exception
        End Try
    End Sub

#Region "Pesquisas"

    Private Sub Match_Case()

        ' Always starts from None, so options turned off since the last search don't carry over.
        ' NoHighlight is always added, so the search itself doesn't change the visible selection.
        ' The handlers select each match themselves when they need to.
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase Then rtfFinds = (rtfFinds Or RichTextBoxFinds.MatchCase)
        If gyWholeWord Then rtfFinds = (rtfFinds Or RichTextBoxFinds.WholeWord)
        rtfFinds = (rtfFinds Or RichTextBoxFinds.NoHighlight)

    End Sub

    Private Sub addPesquisas()
        gsFindText = Me.cboTxtEncontrar.Text
        gsReplaceText = Me.cboTxtSubstitui.Text

        ' In Visual Basic a string compared with Nothing is treated as empty, so empty search and
        ' replace texts are not added to the history lists.
        If gsFindText <> Nothing Then addCobs(Me.cboTxtEncontrar, gsFindText)
        If gsReplaceText <> Nothing Then addCobs(Me.cboTxtSubstitui, gsReplaceText)

    End Sub

    Private Sub FindAndReplace()
        ' Sets lastFind against the caret: a position after the caret moves back to it, and one
        ' before it moves to one past it. With the caret at 10, a lastFind of 15 becomes 10 and a
        ' lastFind of 4 becomes 11. A value past the end of the text starts over at 0.
        idxJ = 0
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1

        If lastFind > rtfDoc.TextLength Then lastFind = 0

        If gyReplaceAll Then
            ' The loop limit is the text length when the loop starts, which caps the number of
            ' replacements. After each one the search resumes past the inserted text, so text
            ' inside a replacement is not matched again. Replacing "a" with "aa" in "aaa" gives
            ' six characters and a count of 3.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next

        ElseIf gyReplaceAll = False Then
            ' Replaces a single occurrence and leaves lastFind just after it, so the next call
            ' continues from there.
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                Me.rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If

        ' The count is reported only when the last Find failed. In single mode the message appears
        ' on the call that finds no more matches, and the search then starts over at the top of
        ' the text.
        If lastFind = -1 Then
            lastFind = 0
            rtfDoc.SelectionStart = 0
            MsgBox(idxJ & " substituições efectuadas.", _
                    MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0

        ' The text length is stored in udt.start before the loop. It is both the limit on the
        ' number of searches and the total shown in the message.
        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1
                ' Each search resumes after the whole match, so overlapping matches are counted
                ' once: "aa" in "aaaa" counts 2.
                lastFind += gsFindText.Length
                If lastFind > udt.start Then
                    Exit For
                End If
            Else
                Exit For
            End If
        Next

        ' For empty text the loop never runs, lastFind stays 0 and the count is 0, so no message
        ' is shown.
        If lastFind = -1 Or idxJ > 0 Then
            lastFind = 0
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & _
                    ControlChars.NewLine & _
                    "  e total de carateres: " & udt.start,
                    MsgBoxStyle.Information, My.Application.Info.Title)
        End If

    End Sub
#End Region

End Class
