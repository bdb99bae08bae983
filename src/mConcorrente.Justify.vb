' Applies justified alignment to whichever rich text box on the active page of tabConc has
' keyboard focus, and shows that choice in the four alignment buttons. The click handler first
' branches on tabConc.SelectedIndex, which picks the group of boxes that can be changed. It then
' tests Focused within that group, so at most one box changes per click. Button states are touched
' only inside a matching branch, so a click with no focused box leaves the toolbar as it was. The
' body is wrapped by raising and lowering the form field yStopCBOs, which the handler shares with
' the rest of the form along with the buttons and boxes.
Imports caSharp

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each click of bJustify. The page-to-box mapping below is hard-coded and must match
    ''' the layout of tabConc. Page 12 holds rtfDoc, page 0 holds Rtf1 to Rtf4, and pages 1 to 11
    ''' hold Rtf5 to Rtf48 in ascending runs. Adding a box or reordering pages means editing the
    ''' matching branch here by hand.
    ''' </summary>
    Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
        ' yStopCBOs stays True for everything done below. Any handler that runs synchronously
        ' because SelectionAlignment or a Checked property changes will see it raised. It is
        ' lowered only at the last line, and the body has no Try/Finally, so it returns to False
        ' only when the body finishes normally.
        yStopCBOs = True
        ' Page 12 is tested first, but the branches exclude each other because SelectedIndex holds
        ' one value. An index that matches no branch, such as -1 when no page is selected, falls
        ' through. In that case nothing changes except that yStopCBOs is raised and lowered.
        If tabConc.SelectedIndex = 12 Then
            ' Focused is read at the moment of the click. If the click moved focus away from the
            ' editor, this test is False and neither the text nor the buttons change.
            If rtfDoc.Focused Then
                ' The alignment is assigned before the buttons are updated. If this assignment
                ' throws, the button group keeps its previous states.
                rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                ' The three other alignment buttons are cleared and bJustify is checked, which
                ' keeps the group exclusive. After any matching branch, exactly one of the four
                ' reads Checked. This five-line block is repeated in every branch, so any change
                ' to how the group reacts has to be made in each copy.
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 0 Then
            If Rtf2.Focused Then
                Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf3.Focused Then
                Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf1.Focused Then
                Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            If Rtf5.Focused Then
                Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            If Rtf7.Focused Then
                Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf9.Focused Then
                Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            If Rtf13.Focused Then
                Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            If Rtf16.Focused Then
                Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf17.Focused Then
                Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            If Rtf21.Focused Then
                Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf23.Focused Then
                Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            If Rtf24.Focused Then
                Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf30.Focused Then
                Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            If Rtf34.Focused Then
                Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf37.Focused Then
                Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            If Rtf39.Focused Then
                Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf42.Focused Then
                Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf43.Focused Then
                Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            If Rtf44.Focused Then
                Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf45.Focused Then
                Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf46.Focused Then
                Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf47.Focused Then
                Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            If Rtf48.Focused Then
                Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        End If
        ' This runs on every path that completes, including clicks where no branch or focus test
        ' matched. A click that finishes normally therefore never leaves yStopCBOs True.
        yStopCBOs = False
    End Sub

End Class
