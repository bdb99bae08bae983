Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the toolbar button and the context menu. Copies the selection of whichever listed
    ''' field has focus. The title and tip boxes are tested first because they are found by focus
    ''' alone, with no tab check. Every other field is only reached when its own tab is the selected
    ''' one. A field moved to another tab, or left out of the matching SelectedIndex branch, makes
    ''' Copy do nothing for it.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click

        ' An empty selection is skipped, so the clipboard keeps its previous contents rather than
        ' being overwritten.
        If TextTit.Focused Then

            ' The test reads the title box's own selection. copyText receives the control itself,
            ' not the selected string, so how the selection reaches the clipboard is settled
            ' inside copyText.
            If TextTit.SelectionLength > 0 Then
                copyText(TextTit)
            End If
            ' Nothing follows the outer If chain, so leaving here and falling out of the chain end
            ' the handler the same way. A step appended after the chain would be skipped for the
            ' title and tip boxes but reached for every tab field.
            Exit Sub

        ElseIf TextTip.Focused Then

            ' The tip box follows the title box's rule. A selection of zero characters copies
            ' nothing, and the selected tab is never looked at, because focus alone chose this
            ' branch.
            If TextTip.SelectionLength > 0 Then
                copyText(TextTip)
            End If
            ' Same early exit as the title box, so the tab tests below are never evaluated while
            ' the tip box has focus.
            Exit Sub

        ElseIf tabConc.SelectedIndex = 12 Then
            ' Rich-text fields go through copyRTF and plain text boxes through copyText. A field
            ' switched between the two control types must also switch helpers here.
            If rtfDoc.Focused Then
                ' Unlike paste, which sends the clipboard to rtfDoc whenever tab 12 is selected,
                ' copy requires rtfDoc to hold focus. With tab 12 shown and focus on another
                ' control, nothing is copied.
                If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)
            End If

        ElseIf tabConc.SelectedIndex = 0 Then
            ' Tab 0 mixes plain boxes and rich-text fields in one ElseIf chain, so at most one
            ' branch runs. If the focused control is not listed here, nothing is copied and the
            ' clipboard keeps its previous contents.
            If t0nbrEmpresas.Focused Then
                If t0nbrEmpresas.SelectionLength > 0 Then
                    copyText(t0nbrEmpresas)
                End If
            ElseIf t0Movel.Focused Then
                If t0Movel.SelectionLength > 0 Then
                    copyText(t0Movel)
                End If
            ElseIf t0Comercial.Focused Then
                If t0Comercial.SelectionLength > 0 Then
                    copyText(t0Comercial)
                End If
            ElseIf t0nbrServosEscala.Focused Then
                If t0nbrServosEscala.SelectionLength > 0 Then
                    copyText(t0nbrServosEscala)
                End If
            ElseIf Rtf2.Focused Then
                ' The Exit Sub after Rtf2, Rtf3 and Rtf4 ends the handler just as reaching the End
                ' If would, because the chain is the last statement. The plain-box branches on
                ' this tab fall out of the chain instead, with the same result.
                If Rtf2.SelectionLength > 0 Then copyRTF(Rtf2)
                Exit Sub
            ElseIf Rtf3.Focused Then
                If Rtf3.SelectionLength > 0 Then copyRTF(Rtf3)
                Exit Sub
            ElseIf Rtf4.Focused Then
                If Rtf4.SelectionLength > 0 Then copyRTF(Rtf4)
                Exit Sub
            ElseIf t0DataPerfil.Focused Then
                ' t0DataPerfil goes to copyText with its own selection, so only what is
                ' highlighted counts. Contrast t2DataFimAnoFiscal on tab 2, whose whole text is
                ' copied.
                If t0DataPerfil.SelectionLength > 0 Then
                    copyText(t0DataPerfil)
                End If
            ElseIf t0Subsidia.Focused Then
                If t0Subsidia.SelectionLength > 0 Then
                    copyText(t0Subsidia)
                End If
            ElseIf t0SubsidiariaDeQuem.Focused Then
                If t0SubsidiariaDeQuem.SelectionLength > 0 Then
                    copyText(t0SubsidiariaDeQuem)
                End If
            ElseIf t0EmpresaPubPrivada.Focused Then
                If t0EmpresaPubPrivada.SelectionLength > 0 Then
                    copyText(t0EmpresaPubPrivada)
                End If
            ElseIf t0Mail.Focused Then
                If t0Mail.SelectionLength > 0 Then
                    copyText(t0Mail)
                End If
            ElseIf t0Site.Focused Then
                If t0Site.SelectionLength > 0 Then
                    copyText(t0Site)
                End If
            ElseIf Rtf1.Focused Then
                ' Rtf1 is tested last on tab 0 here but first in the colour handler. Order does
                ' not change the outcome, since only the focused control matches. A new tab 0
                ' field must still be added to each handler separately.
                If Rtf1.SelectionLength > 0 Then copyRTF(Rtf1)
            End If

        ElseIf tabConc.SelectedIndex = 1 Then
            ' Tab 1 holds two plain boxes and the pair Rtf5 and Rtf6. The rich-text pair exits
            ' early and the plain boxes fall out of the chain, which ends the handler the same
            ' way.
            If t1nbrSubsidiarias.Focused Then
                If t1nbrSubsidiarias.SelectionLength > 0 Then
                    copyText(t1nbrSubsidiarias)
                End If
            ElseIf t1nbrEmpregaSubsidiarias.Focused Then
                If t1nbrEmpregaSubsidiarias.SelectionLength > 0 Then
                    copyText(t1nbrEmpregaSubsidiarias)
                End If
            ElseIf Rtf5.Focused Then
                If Rtf5.SelectionLength > 0 Then copyRTF(Rtf5)
                Exit Sub
            ElseIf Rtf6.Focused Then
                If Rtf6.SelectionLength > 0 Then copyRTF(Rtf6)
                Exit Sub
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            ' Tab 2 has three plain fields and four rich-text fields. Each plain field except
            ' t2DataFimAnoFiscal copies only its own current selection.
            If t2FaturacaoAno.Focused Then
                If t2FaturacaoAno.SelectionLength > 0 Then
                    copyText(t2FaturacaoAno)
                End If
            ElseIf t2LucroAno.Focused Then
                If t2LucroAno.SelectionLength > 0 Then
                    copyText(t2LucroAno)
                End If
            ElseIf t2DataFimAnoFiscal.Focused Then
                ' t2DataFimAnoFiscal is not copied from its own selection. Its full Text is loaded
                ' into tmpTextBox and selected there, so copyText works on a text box holding the
                ' whole value. A ten-character value gives SelectionLength 10, and all ten
                ' characters are copied whatever part was highlighted. An empty value gives 0, and
                ' the clipboard is left alone. tmpTextBox's previous Text is overwritten on every
                ' such copy.
                tmpTextBox.Text = t2DataFimAnoFiscal.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then copyText(tmpTextBox)
            ElseIf Rtf7.Focused Then
                ' From Rtf7 onward no branch exits early. Each branch falls out of the chain,
                ' which has the same effect as the Exit Sub used on tabs 0 and 1.
                If Rtf7.SelectionLength > 0 Then copyRTF(Rtf7)
            ElseIf Rtf8.Focused Then
                If Rtf8.SelectionLength > 0 Then copyRTF(Rtf8)
            ElseIf Rtf9.Focused Then
                If Rtf9.SelectionLength > 0 Then copyRTF(Rtf9)
            ElseIf Rtf10.Focused Then
                If Rtf10.SelectionLength > 0 Then copyRTF(Rtf10)
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            ' Tabs 3 to 11 hold only rich-text fields, so every branch from here on goes through
            ' copyRTF.
            If Rtf11.Focused Then
                If Rtf11.SelectionLength > 0 Then copyRTF(Rtf11)
            ElseIf Rtf12.Focused Then
                If Rtf12.SelectionLength > 0 Then copyRTF(Rtf12)
            End If

        ElseIf tabConc.SelectedIndex = 4 Then
            ' Rtf13 to Rtf15 are reached only while tab 4 is selected. If one of them has focus
            ' while SelectedIndex holds another value, no branch matches and nothing is copied.
            If Rtf13.Focused Then
                If Rtf13.SelectionLength > 0 Then copyRTF(Rtf13)
            ElseIf Rtf14.Focused Then
                If Rtf14.SelectionLength > 0 Then copyRTF(Rtf14)
            ElseIf Rtf15.Focused Then
                If Rtf15.SelectionLength > 0 Then copyRTF(Rtf15)
            End If

        ElseIf tabConc.SelectedIndex = 5 Then
            If Rtf16.Focused Then
                If Rtf16.SelectionLength > 0 Then copyRTF(Rtf16)
            ElseIf Rtf17.Focused Then
                If Rtf17.SelectionLength > 0 Then copyRTF(Rtf17)
            ElseIf Rtf18.Focused Then
                If Rtf18.SelectionLength > 0 Then copyRTF(Rtf18)
            ElseIf Rtf19.Focused Then
                If Rtf19.SelectionLength > 0 Then copyRTF(Rtf19)
            ElseIf Rtf20.Focused Then
                If Rtf20.SelectionLength > 0 Then copyRTF(Rtf20)
            End If

        ElseIf tabConc.SelectedIndex = 6 Then
            If Rtf21.Focused Then
                If Rtf21.SelectionLength > 0 Then copyRTF(Rtf21)
            ElseIf Rtf22.Focused Then
                If Rtf22.SelectionLength > 0 Then copyRTF(Rtf22)
            ElseIf Rtf23.Focused Then
                If Rtf23.SelectionLength > 0 Then copyRTF(Rtf23)
            End If

        ElseIf tabConc.SelectedIndex = 7 Then
            ' Tab 7 is the largest group, Rtf24 to Rtf33, and its ten fields are tested in turn. A
            ' field added to this tab needs a branch here, in paste and in the colour handler.
            If Rtf24.Focused Then
                If Rtf24.SelectionLength > 0 Then copyRTF(Rtf24)
            ElseIf Rtf25.Focused Then
                If Rtf25.SelectionLength > 0 Then copyRTF(Rtf25)
            ElseIf Rtf26.Focused Then
                If Rtf26.SelectionLength > 0 Then copyRTF(Rtf26)
            ElseIf Rtf27.Focused Then
                If Rtf27.SelectionLength > 0 Then copyRTF(Rtf27)
            ElseIf Rtf28.Focused Then
                If Rtf28.SelectionLength > 0 Then copyRTF(Rtf28)
            ElseIf Rtf29.Focused Then
                If Rtf29.SelectionLength > 0 Then copyRTF(Rtf29)
            ElseIf Rtf30.Focused Then
                If Rtf30.SelectionLength > 0 Then copyRTF(Rtf30)
            ElseIf Rtf31.Focused Then
                If Rtf31.SelectionLength > 0 Then copyRTF(Rtf31)
            ElseIf Rtf32.Focused Then
                If Rtf32.SelectionLength > 0 Then copyRTF(Rtf32)
            ElseIf Rtf33.Focused Then
                If Rtf33.SelectionLength > 0 Then copyRTF(Rtf33)
            End If

        ElseIf tabConc.SelectedIndex = 8 Then
            If Rtf34.Focused Then
                If Rtf34.SelectionLength > 0 Then copyRTF(Rtf34)
            ElseIf Rtf35.Focused Then
                If Rtf35.SelectionLength > 0 Then copyRTF(Rtf35)
            ElseIf Rtf36.Focused Then
                If Rtf36.SelectionLength > 0 Then copyRTF(Rtf36)
            ElseIf Rtf37.Focused Then
                If Rtf37.SelectionLength > 0 Then copyRTF(Rtf37)
            ElseIf Rtf38.Focused Then
                If Rtf38.SelectionLength > 0 Then copyRTF(Rtf38)
            End If

        ElseIf tabConc.SelectedIndex = 9 Then
            If Rtf39.Focused Then
                If Rtf39.SelectionLength > 0 Then copyRTF(Rtf39)
            ElseIf Rtf40.Focused Then
                If Rtf40.SelectionLength > 0 Then copyRTF(Rtf40)
            ElseIf Rtf41.Focused Then
                If Rtf41.SelectionLength > 0 Then copyRTF(Rtf41)
            ElseIf Rtf42.Focused Then
                If Rtf42.SelectionLength > 0 Then copyRTF(Rtf42)
            ElseIf Rtf43.Focused Then
                If Rtf43.SelectionLength > 0 Then copyRTF(Rtf43)
            End If

        ElseIf tabConc.SelectedIndex = 10 Then
            If Rtf44.Focused Then
                If Rtf44.SelectionLength > 0 Then copyRTF(Rtf44)
            ElseIf Rtf45.Focused Then
                If Rtf45.SelectionLength > 0 Then copyRTF(Rtf45)
            ElseIf Rtf46.Focused Then
                If Rtf46.SelectionLength > 0 Then copyRTF(Rtf46)
            ElseIf Rtf47.Focused Then
                If Rtf47.SelectionLength > 0 Then copyRTF(Rtf47)
            End If

        ElseIf tabConc.SelectedIndex = 11 Then

            ' Copy from Rtf48 requires focus, whereas paste on tab 11 goes to Rtf48 without a
            ' focus test. A SelectedIndex of -1, or any value above 12, matches no branch, and the
            ' handler does nothing.
            If Rtf48.Focused Then
                If Rtf48.SelectionLength > 0 Then copyRTF(Rtf48)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shared by the toolbar button and the context menu. Pastes the clipboard into the focused
    ''' field, replacing its selection if any. No selection check is made, because an empty
    ''' selection means inserting at the caret. The title and tip boxes are served before the
    ''' tab-based fields, mirroring the copy handler.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click

        ' TextTip is tested before TextTit here, the reverse of copy. Since focus picks the
        ' branch, the order does not change which box receives the paste. Pasting into either box
        ' runs with yStopCBOs left as it was.
        If TextTip.Focused Then
            TextTip.Paste()

        ElseIf TextTit.Focused Then
            TextTit.Paste()

        Else

            ' yStopCBOs stays True for the whole paste into any tab field and is lowered again
            ' below. Pasting into the title or tip box never raises it.
            yStopCBOs = True
            ' The document editor receives the paste whenever its tab is selected, whether or not
            ' it has focus.
            If tabConc.SelectedIndex = 12 Then

                ' When TextTit or TextTip has focus while tab 12 is shown, the earlier branches
                ' take the paste. rtfDoc therefore receives it only when neither box is focused.
                rtfDoc.Paste()

            ElseIf tabConc.SelectedIndex = 0 Then
                ' Each tab 0 field pastes into itself only when focused. If none of them has
                ' focus, nothing is pasted, yet yStopCBOs is still raised and then lowered.
                If t0nbrEmpresas.Focused Then
                    t0nbrEmpresas.Paste()

                ElseIf t0Movel.Focused Then
                    t0Movel.Paste()

                ElseIf t0Comercial.Focused Then
                    t0Comercial.Paste()

                ElseIf t0nbrServosEscala.Focused Then
                    t0nbrServosEscala.Paste()

                ElseIf Rtf2.Focused Then
                    Rtf2.Paste()
                ElseIf Rtf3.Focused Then
                    Rtf3.Paste()
                ElseIf Rtf4.Focused Then
                    Rtf4.Paste()
                ElseIf t0Subsidia.Focused Then
                    ' t0Subsidia is tested before t0DataPerfil here, the reverse of the copy
                    ' order. Only one of them can hold focus, so the result is the same.
                    t0Subsidia.Paste()

                ElseIf t0DataPerfil.Focused Then
                    t0DataPerfil.Paste()

                ElseIf t0SubsidiariaDeQuem.Focused Then
                    t0SubsidiariaDeQuem.Paste()

                ElseIf t0EmpresaPubPrivada.Focused Then
                    t0EmpresaPubPrivada.Paste()

                ElseIf t0Mail.Focused Then
                    t0Mail.Paste()

                ElseIf t0Site.Focused Then
                    t0Site.Paste()

                ElseIf Rtf1.Focused Then

                    Rtf1.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 1 Then

                ' Tab 1 pastes into the same four fields that copy serves, each only when it has
                ' focus.
                If t1nbrSubsidiarias.Focused Then
                    t1nbrSubsidiarias.Paste()

                ElseIf t1nbrEmpregaSubsidiarias.Focused Then
                    t1nbrEmpregaSubsidiarias.Paste()
                ElseIf Rtf5.Focused Then
                    Rtf5.Paste()
                ElseIf Rtf6.Focused Then
                    Rtf6.Paste()
                End If

            ElseIf tabConc.SelectedIndex = 2 Then

                ' t2DataFimAnoFiscal has no branch here. With it focused, nothing is pasted on tab
                ' 2, although copy reads its text through tmpTextBox.
                If t2FaturacaoAno.Focused Then
                    t2FaturacaoAno.Paste()

                ElseIf t2LucroAno.Focused Then
                    t2LucroAno.Paste()
                ElseIf Rtf7.Focused Then
                    Rtf7.Paste()

                ElseIf Rtf8.Focused Then
                    Rtf8.Paste()

                ElseIf Rtf9.Focused Then
                    Rtf9.Paste()

                ElseIf Rtf10.Focused Then
                    Rtf10.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 3 Then

                ' Tab 3 pastes into Rtf11 or Rtf12 only when one of them has focus. Otherwise the
                ' flag is raised and lowered with no change.
                If Rtf11.Focused Then
                    Rtf11.Paste()

                ElseIf Rtf12.Focused Then
                    Rtf12.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 4 Then

                If Rtf13.Focused Then
                    Rtf13.Paste()

                ElseIf Rtf14.Focused Then
                    Rtf14.Paste()

                ElseIf Rtf15.Focused Then
                    Rtf15.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 5 Then

                If Rtf16.Focused Then
                    Rtf16.Paste()

                ElseIf Rtf17.Focused Then
                    Rtf17.Paste()

                ElseIf Rtf18.Focused Then
                    Rtf18.Paste()

                ElseIf Rtf19.Focused Then
                    Rtf19.Paste()

                ElseIf Rtf20.Focused Then
                    Rtf20.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 6 Then

                If Rtf21.Focused Then
                    Rtf21.Paste()

                ElseIf Rtf22.Focused Then
                    Rtf22.Paste()

                ElseIf Rtf23.Focused Then
                    Rtf23.Paste()
                End If

            ElseIf tabConc.SelectedIndex = 7 Then

                ' Rtf24 to Rtf33 are tested in the same order as in the copy and colour handlers.
                ' At most one of the ten branches runs.
                If Rtf24.Focused Then
                    Rtf24.Paste()

                ElseIf Rtf25.Focused Then
                    Rtf25.Paste()

                ElseIf Rtf26.Focused Then
                    Rtf26.Paste()

                ElseIf Rtf27.Focused Then
                    Rtf27.Paste()

                ElseIf Rtf28.Focused Then
                    Rtf28.Paste()

                ElseIf Rtf29.Focused Then
                    Rtf29.Paste()

                ElseIf Rtf30.Focused Then
                    Rtf30.Paste()
                ElseIf Rtf31.Focused Then
                    Rtf31.Paste()

                ElseIf Rtf32.Focused Then
                    Rtf32.Paste()
                ElseIf Rtf33.Focused Then
                    Rtf33.Paste()
                End If

            ElseIf tabConc.SelectedIndex = 8 Then

                If Rtf34.Focused Then
                    Rtf34.Paste()

                ElseIf Rtf35.Focused Then
                    Rtf35.Paste()

                ElseIf Rtf36.Focused Then
                    Rtf36.Paste()

                ElseIf Rtf37.Focused Then
                    Rtf37.Paste()

                ElseIf Rtf38.Focused Then
                    Rtf38.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 9 Then

                If Rtf39.Focused Then
                    Rtf39.Paste()

                ElseIf Rtf40.Focused Then
                    Rtf40.Paste()

                ElseIf Rtf41.Focused Then
                    Rtf41.Paste()

                ElseIf Rtf42.Focused Then
                    Rtf42.Paste()

                ElseIf Rtf43.Focused Then
                    Rtf43.Paste()
                End If

            ElseIf tabConc.SelectedIndex = 10 Then

                If Rtf44.Focused Then
                    Rtf44.Paste()

                ElseIf Rtf45.Focused Then
                    Rtf45.Paste()

                ElseIf Rtf46.Focused Then
                    Rtf46.Paste()

                ElseIf Rtf47.Focused Then
                    Rtf47.Paste()

                End If

            ElseIf tabConc.SelectedIndex = 11 Then

                ' No focus test is made for tab 11. Rtf48 receives the paste whenever this tab is
                ' selected and neither the title nor the tip box has focus, the same way rtfDoc is
                ' treated on tab 12.
                Rtf48.Paste()

            End If

            ' Reached only when the paste above returns normally. Any code added between the raise
            ' and this line keeps the flag raised while it runs.
            yStopCBOs = False
        End If

    End Sub

    ''' <summary>
    ''' Changes the colour of the selected text in the focused rich-text field. Only Rtf controls
    ''' and the document editor take part. Plain text boxes and the title and tip boxes are never
    ''' recoloured.
    ''' </summary>
    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles corTexto.Click

        ' Raised before the Try so the flag covers the colour call and every assignment below.
        yStopCBOs = True

        ' The empty Catch swallows any exception, including one thrown by GetColor. The selection
        ' then keeps its old colour, no message is shown, and control always reaches the reset of
        ' yStopCBOs at the end.
        Try

            ' Unlike paste, the document editor on tab 12 is recoloured only when it actually has
            ' focus.
            If tabConc.SelectedIndex = 12 Then
                ' With tab 12 selected and rtfDoc not focused, GetColor is never called and no
                ' colour changes.
                If rtfDoc.Focused Then

                    ' The current SelectionColor2 is handed to GetColor, and whatever GetColor
                    ' returns is written back to the same field. The read and the write target one
                    ' control, so a branch copied for a new field must change both names.
                    rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor2)

                End If
            ElseIf tabConc.SelectedIndex = 0 Then

                ' Within each tab only the Rtf fields of that tab are tested. The grouping is the
                ' same as in the copy and paste handlers: Rtf1 to Rtf4 on tab 0, Rtf5 and Rtf6 on
                ' tab 1, and so on.
                If Rtf1.Focused Then
                    ' GetColor is called once per click, and only for the focused field. Its
                    ' result replaces that field's SelectionColor2. If GetColor throws, the
                    ' assignment is skipped and the empty Catch below takes over.
                    Rtf1.SelectionColor2 = GetColor(Rtf1.SelectionColor2)
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectionColor2 = GetColor(Rtf2.SelectionColor2)
                ElseIf Rtf3.Focused Then
                    Rtf3.SelectionColor2 = GetColor(Rtf3.SelectionColor2)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionColor2 = GetColor(Rtf4.SelectionColor2)
                End If

            ElseIf tabConc.SelectedIndex = 1 Then

                ' On tab 1, only Rtf5 and Rtf6 can change colour. The plain boxes
                ' t1nbrSubsidiarias and t1nbrEmpregaSubsidiarias have no branch, so focusing them
                ' makes this handler do nothing.
                If Rtf5.Focused Then
                    Rtf5.SelectionColor2 = GetColor(Rtf5.SelectionColor2)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionColor2 = GetColor(Rtf6.SelectionColor2)
                End If
            ElseIf tabConc.SelectedIndex = 2 Then

                ' t2FaturacaoAno, t2LucroAno and t2DataFimAnoFiscal are passed over here. Only
                ' Rtf7 to Rtf10 take a colour on this tab.
                If Rtf7.Focused Then
                    Rtf7.SelectionColor2 = GetColor(Rtf7.SelectionColor2)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionColor2 = GetColor(Rtf8.SelectionColor2)
                ElseIf Rtf9.Focused Then
                    Rtf9.SelectionColor2 = GetColor(Rtf9.SelectionColor2)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionColor2 = GetColor(Rtf10.SelectionColor2)
                End If
            ElseIf tabConc.SelectedIndex = 3 Then

                If Rtf11.Focused Then
                    Rtf11.SelectionColor2 = GetColor(Rtf11.SelectionColor2)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionColor2 = GetColor(Rtf12.SelectionColor2)
                End If
            ElseIf tabConc.SelectedIndex = 4 Then

                ' If none of Rtf13 to Rtf15 has focus, the chain ends without calling GetColor,
                ' and the flag is still lowered after the Try.
                If Rtf13.Focused Then
                    Rtf13.SelectionColor2 = GetColor(Rtf13.SelectionColor2)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionColor2 = GetColor(Rtf14.SelectionColor2)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionColor2 = GetColor(Rtf15.SelectionColor2)
                End If

            ElseIf tabConc.SelectedIndex = 5 Then

                If Rtf16.Focused Then
                    Rtf16.SelectionColor2 = GetColor(Rtf16.SelectionColor2)
                ElseIf Rtf17.Focused Then
                    Rtf17.SelectionColor2 = GetColor(Rtf17.SelectionColor2)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionColor2 = GetColor(Rtf18.SelectionColor2)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionColor2 = GetColor(Rtf19.SelectionColor2)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionColor2 = GetColor(Rtf20.SelectionColor2)
                End If

            ElseIf tabConc.SelectedIndex = 6 Then

                If Rtf21.Focused Then
                    Rtf21.SelectionColor2 = GetColor(Rtf21.SelectionColor2)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionColor2 = GetColor(Rtf22.SelectionColor2)
                ElseIf Rtf23.Focused Then
                    Rtf23.SelectionColor2 = GetColor(Rtf23.SelectionColor2)

                End If

            ElseIf tabConc.SelectedIndex = 7 Then

                ' As in copy and paste, the ten tab 7 fields are tested in number order. A new
                ' field placed on this tab needs its own branch here too.
                If Rtf24.Focused Then
                    Rtf24.SelectionColor2 = GetColor(Rtf24.SelectionColor2)
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectionColor2 = GetColor(Rtf25.SelectionColor2)
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectionColor2 = GetColor(Rtf26.SelectionColor2)
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectionColor2 = GetColor(Rtf27.SelectionColor2)
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectionColor2 = GetColor(Rtf28.SelectionColor2)
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectionColor2 = GetColor(Rtf29.SelectionColor2)
                ElseIf Rtf30.Focused Then
                    Rtf30.SelectionColor2 = GetColor(Rtf30.SelectionColor2)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionColor2 = GetColor(Rtf31.SelectionColor2)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionColor2 = GetColor(Rtf32.SelectionColor2)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionColor2 = GetColor(Rtf33.SelectionColor2)

                End If

            ElseIf tabConc.SelectedIndex = 8 Then

                If Rtf34.Focused Then
                    Rtf34.SelectionColor2 = GetColor(Rtf34.SelectionColor2)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionColor2 = GetColor(Rtf35.SelectionColor2)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionColor2 = GetColor(Rtf36.SelectionColor2)
                ElseIf Rtf37.Focused Then
                    Rtf37.SelectionColor2 = GetColor(Rtf37.SelectionColor2)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionColor2 = GetColor(Rtf38.SelectionColor2)

                End If

            ElseIf tabConc.SelectedIndex = 9 Then

                If Rtf39.Focused Then
                    Rtf39.SelectionColor2 = GetColor(Rtf39.SelectionColor2)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionColor2 = GetColor(Rtf40.SelectionColor2)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionColor2 = GetColor(Rtf41.SelectionColor2)
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectionColor2 = GetColor(Rtf42.SelectionColor2)
                ElseIf Rtf43.Focused Then
                    Rtf43.SelectionColor2 = GetColor(Rtf43.SelectionColor2)

                End If

            ElseIf tabConc.SelectedIndex = 10 Then

                ' Rtf44 to Rtf47 are the only fields that can be recoloured while tab 10 is
                ' selected.
                If Rtf44.Focused Then
                    Rtf44.SelectionColor2 = GetColor(Rtf44.SelectionColor2)
                ElseIf Rtf45.Focused Then
                    Rtf45.SelectionColor2 = GetColor(Rtf45.SelectionColor2)
                ElseIf Rtf46.Focused Then
                    Rtf46.SelectionColor2 = GetColor(Rtf46.SelectionColor2)
                ElseIf Rtf47.Focused Then
                    Rtf47.SelectionColor2 = GetColor(Rtf47.SelectionColor2)
                End If

            ElseIf tabConc.SelectedIndex = 11 Then

                ' On tab 11, Rtf48 needs focus here, unlike paste, which sends the clipboard to
                ' Rtf48 without testing focus.
                If Rtf48.Focused Then
                    Rtf48.SelectionColor2 = GetColor(Rtf48.SelectionColor2)

                End If

            End If

        Catch ex As Exception

        End Try

        ' Runs after both normal completion and a swallowed error, so the flag never stays raised
        ' after a colour change.
        yStopCBOs = False

    End Sub

End Class
