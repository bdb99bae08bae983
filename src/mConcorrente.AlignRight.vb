Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '//* ALIGN RIGHT
    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
        ' Right-aligns the selection in whichever listed rich-text box on the current tab has
        ' focus. Only the boxes listed for the selected index are tested, so a focused box listed
        ' under another index is ignored. If no listed box has focus, or the index is outside 0 to
        ' 12, nothing changes and the buttons keep their previous checked state. The flag is
        ' raised before the branch so list updates stay blocked while the alignment and button
        ' states change.
        yStopCBOs = True
        ' Tab 12 holds rtfDoc alone.
        If tabConc.SelectedIndex = 12 Then
            ' Focus picks the target, so this relies on the text box keeping focus while the
            ' toolbar button is clicked. A box that has lost focus is skipped without any message.
            If rtfDoc.Focused Then
                ' SelectionAlignment acts on the paragraphs touched by the selection, or on the
                ' caret's paragraph when nothing is selected, not on the whole text.
                rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                ' Unchecking the other three keeps the group exclusive; without it two alignment
                ' buttons could show as checked at once.
                bAlignLeft.Checked = False
                ' Checked state changes only after the alignment has been applied, so the button
                ' reflects a box that actually received right alignment.
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                ' After this line the group reads Left off, Right on, Center off and Justify off,
                ' whatever it held before; when Right was already checked, the four writes simply
                ' restate the same values.
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 0 Then
            ' Tab 0 covers Rtf1 to Rtf4. The test order 2, 3, 4, 1 has no effect, because at most
            ' one control holds focus at a time.
            If Rtf2.Focused Then
                ' Example: with tab 0 selected and Rtf3 focused, this Rtf2 test fails, the Rtf3
                ' test succeeds, and only Rtf3 changes; Rtf1, Rtf2 and Rtf4 keep whatever
                ' alignment they had.
                Rtf2.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                ' Each of the 49 per-box blocks in this method repeats these same four Checked
                ' assignments in the same order, so any change to the button group must be copied
                ' into every block.
                bAlignLeft.Checked = False
                ' The handler writes True rather than inverting the current value, so repeated
                ' clicks with the same box focused leave Right checked each time.
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf3.Focused Then
                ' Focused reports only whether this box itself holds input focus, so a box that is
                ' merely visible on the selected tab does not qualify.
                Rtf3.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf4.Focused Then
                ' If this assignment throws, control leaves the sub before the reset at its end,
                ' so yStopCBOs stays True and the four buttons keep their old states. The same
                ' holds for every SelectionAlignment line in this method.
                Rtf4.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf1.Focused Then
                ' Rtf1 is the fourth and last box tested on tab 0, so reaching this line means the
                ' Focused checks for Rtf2, Rtf3 and Rtf4 have already returned False.
                Rtf1.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            ' Tab 1 covers Rtf5 and Rtf6.
            If Rtf5.Focused Then
                ' Tab 1 holds two boxes, so at most two Focused checks run here. Once one
                ' succeeds, the ElseIf chain skips every remaining tab test and goes straight to
                ' the flag reset.
                Rtf5.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf6.Focused Then
                ' Box numbers rise with the tab index, from Rtf1 on tab 0 to Rtf48 on tab 11,
                ' while rtfDoc sits outside that sequence on tab 12.
                Rtf6.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            ' Tab 2 covers Rtf7 to Rtf10.
            If Rtf7.Focused Then
                ' Example: with tab 2 selected and Rtf9 focused, three Focused checks run on this
                ' tab, for Rtf7, Rtf8 and Rtf9, before the assignment for Rtf9 executes.
                Rtf7.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf8.Focused Then
                ' The branch is chosen by the tab index alone, not by the box's parent. If Rtf8
                ' were moved to another page in the designer, this block would have to move to
                ' that page's branch as well.
                Rtf8.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf9.Focused Then
                Rtf9.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            ' Tab 3 covers Rtf11 and Rtf12.
            If Rtf11.Focused Then
                ' Each ElseIf test reads SelectedIndex again until one matches. Reaching tab 3
                ' takes five reads, for the values 12, 0, 1, 2 and 3.
                Rtf11.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            ' Tab 4 covers Rtf13 to Rtf15.
            If Rtf13.Focused Then
                ' SelectedIndex follows the order of the pages in tabConc, so reordering pages in
                ' the designer changes which index each page gets. Every branch index here would
                ' then need updating to keep each box matched with its page.
                Rtf13.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            ' Tab 5 covers Rtf16 to Rtf20.
            If Rtf16.Focused Then
                ' With five boxes on tab 5, a focused Rtf20 is found only after four False checks,
                ' for Rtf16 through Rtf19.
                Rtf16.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf17.Focused Then
                Rtf17.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf20.Focused Then
                ' Rtf20 is the last box on tab 5, so a click with it focused runs the full
                ' five-check chain for this tab.
                Rtf20.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            ' Tab 6 covers Rtf21 to Rtf23.
            If Rtf21.Focused Then
                ' The selection at the moment of the click decides which paragraphs become
                ' right-aligned. Moving the caret afterwards does not reapply the alignment
                ' anywhere else.
                Rtf21.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf23.Focused Then
                Rtf23.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Tab 7 covers Rtf24 to Rtf33, the largest group. A box added to this tab needs its
            ' own ElseIf here, or the button silently does nothing for it.
            If Rtf24.Focused Then
                ' Example for the largest tab: with index 7 selected, eight index tests run first,
                ' for 12 and then 0 through 7. A focused Rtf33 then needs ten Focused checks
                ' before its block runs.
                Rtf24.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf30.Focused Then
                ' Rtf30 is the seventh box tested on tab 7, reached after six False checks for
                ' Rtf24 through Rtf29.
                Rtf30.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf33.Focused Then
                ' Rtf33 is the last of the ten tab 7 blocks. After it the If ends with no Else, so
                ' the chain has no default box to fall back on.
                Rtf33.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            ' Tab 8 covers Rtf34 to Rtf38.
            If Rtf34.Focused Then
                ' Tabs 5, 8 and 9 hold five boxes each, so together those three tabs account for
                ' fifteen of the 49 blocks.
                Rtf34.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf37.Focused Then
                Rtf37.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            ' Tab 9 covers Rtf39 to Rtf43.
            If Rtf39.Focused Then
                Rtf39.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf40.Focused Then
                ' All tab 9 boxes share the single bAlignRight state. The checked button therefore
                ' shows the last alignment this handler applied, not a value read back from
                ' whichever box later gains focus.
                Rtf40.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf42.Focused Then
                Rtf42.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf43.Focused Then
                Rtf43.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            ' Tab 10 covers Rtf44 to Rtf47.
            If Rtf44.Focused Then
                ' Reaching tab 10 takes twelve index tests, for 12 and then 0 through 10, before
                ' the four Focused checks for Rtf44 to Rtf47 begin.
                Rtf44.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf45.Focused Then
                Rtf45.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf46.Focused Then
                Rtf46.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf47.Focused Then
                ' Rtf47 is the fourth and last box on tab 10. If none of Rtf44 to Rtf47 has focus,
                ' the index match still stops the chain, so no later tab test runs.
                Rtf47.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' Tab 11 covers Rtf48 only.
            If Rtf48.Focused Then
                ' Rtf48 is the only box on tab 11, so, as on tab 12, its If is a single test with
                ' no ElseIf. Index 11 is the last value tested, after thirteen reads of
                ' SelectedIndex.
                Rtf48.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                ' This is the last assignment before the chain closes. From here control passes
                ' through the remaining End If lines directly to the flag reset.
                bJustify.Checked = False
            End If
        End If
        ' Reached on every normal path through the branch above, including when no box was
        ' focused, because the method has no early exit.
        yStopCBOs = False
    End Sub

End Class
