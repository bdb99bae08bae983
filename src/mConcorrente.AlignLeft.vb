' Left-aligns the selection in whichever rich text box has input focus on the active tab of
' tabConc, and updates the four alignment buttons to match. The handler first raises the shared
' yStopCBOs flag. It then picks one branch by tabConc.SelectedIndex, tests each rich text box
' belonging to that tab for focus, and lowers the flag again at the end. Each tab index maps to a
' fixed set of boxes, so the branches below must be kept in step with the form's tab layout. If no
' listed box has focus, or the index matches no branch, only the flag is toggled.
Imports caSharp
Imports caSharp.ExtendedRichTextBox

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    '*Rotina da mudança de alinhamento
    Private Sub bAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAlignLeft.Click
        ' yStopCBOs stays True for the whole time the alignment and the Checked states are being
        ' changed. Any code that reads it during those changes sees True, and it is reset to False
        ' at the end of this handler.
        yStopCBOs = True

        ' The branches are mutually exclusive, so testing index 12 first has no effect on the
        ' outcome; indexes 0 to 11 follow in order. An index outside 0 to 12, such as -1 when no
        ' tab is selected, falls through every branch and leaves all boxes and buttons unchanged.
        If tabConc.SelectedIndex = 12 Then  'Conteúdo CONCORRENTE
            ' In a single-line If, every statement joined by colons after Then belongs to the
            ' condition, so the buttons change only when this box has focus. Setting bAlignLeft on
            ' and the other three off leaves exactly one alignment button checked.
            If rtfDoc.Focused Then rtfDoc.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 0 Then   'Conteúdo CARTAS
            ' Only one control can hold input focus at a time, so at most one of these four tests
            ' succeeds. Testing Rtf1 after Rtf4 therefore has no effect on the result.
            If Rtf2.Focused Then Rtf2.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf3.Focused Then Rtf3.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf4.Focused Then Rtf4.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf1.Focused Then Rtf1.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 1 Then   'Conteúdo FAXES
            ' Example: with tab 1 selected and focus in Rtf6, the Rtf5 test fails. The Rtf6 test
            ' then aligns its selection left and sets the buttons, and nothing else in the handler
            ' runs apart from clearing the flag.
            If Rtf5.Focused Then Rtf5.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf6.Focused Then Rtf6.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 2 Then   'Conteúdo PEDIDO DE VENDA
            ' Only the selected tab's branch is evaluated. A box from another tab is never touched
            ' here, even if it somehow holds focus.
            If Rtf7.Focused Then Rtf7.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf8.Focused Then Rtf8.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf9.Focused Then Rtf9.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf10.Focused Then Rtf10.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 3 Then  'Conteúdo VISITAS

            ' Tab 3 owns Rtf11 and Rtf12; if neither has focus, the buttons keep whatever state
            ' they had before the click.
            If Rtf11.Focused Then Rtf11.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf12.Focused Then Rtf12.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 4 Then 'Conteúdo PROPOSTAS

            ' Tab 4 owns Rtf13 to Rtf15, handled with the same focus test and button update.
            If Rtf13.Focused Then Rtf13.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf14.Focused Then Rtf14.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf15.Focused Then Rtf15.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 5 Then  'Conteúdo CONTRATOS

            ' Tab 5 owns five boxes, Rtf16 to Rtf20. Adding a box to this tab requires another
            ' identical line here, or it will ignore the button.
            If Rtf16.Focused Then Rtf16.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf17.Focused Then Rtf17.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf18.Focused Then Rtf18.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf19.Focused Then Rtf19.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf20.Focused Then Rtf20.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 6 Then 'Conteúdo ANTC PROCESSO

            ' Tab 6 owns Rtf21 to Rtf23.
            If Rtf21.Focused Then Rtf21.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf22.Focused Then Rtf22.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf23.Focused Then Rtf23.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 7 Then 'Conteúdo JUNTADA DOCUMENTOS

            ' Tab 7 has the largest group, ten boxes from Rtf24 to Rtf33. Each box needs its own
            ' line because the focus test names the control directly.
            If Rtf24.Focused Then Rtf24.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf25.Focused Then Rtf25.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf26.Focused Then Rtf26.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf27.Focused Then Rtf27.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf28.Focused Then Rtf28.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf29.Focused Then Rtf29.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf30.Focused Then Rtf30.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf31.Focused Then Rtf31.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf32.Focused Then Rtf32.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf33.Focused Then Rtf33.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 8 Then  'Conteúdo VENDAS

            ' Tab 8 owns Rtf34 to Rtf38.
            If Rtf34.Focused Then Rtf34.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf35.Focused Then Rtf35.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf36.Focused Then Rtf36.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf37.Focused Then Rtf37.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf38.Focused Then Rtf38.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 9 Then  'Conteúdo ESTOQUE

            ' Tab 9 owns Rtf39 to Rtf43.
            If Rtf39.Focused Then Rtf39.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf40.Focused Then Rtf40.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf41.Focused Then Rtf41.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf42.Focused Then Rtf42.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf43.Focused Then Rtf43.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 10 Then  'Conteúdo Medidas Extremas

            ' Tab 10 owns Rtf44 to Rtf47.
            If Rtf44.Focused Then Rtf44.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf45.Focused Then Rtf45.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf46.Focused Then Rtf46.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False
            If Rtf47.Focused Then Rtf47.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        ElseIf tabConc.SelectedIndex = 11 Then  'Conteúdo LIGAÇÕES

            ' Tab 11 has a single box, Rtf48, so the branch reduces to one focus test.
            If Rtf48.Focused Then Rtf48.SelectionAlignment = RichTextAlign.Left : bAlignLeft.Checked = True : bAlignRight.Checked = False : bAlignCenter.Checked = False : bJustify.Checked = False

        End If

        ' The flag is lowered after the branches whether or not any box changed, so it returns to
        ' False on every normal exit from the handler.
        yStopCBOs = False

    End Sub

End Class
