Imports caSharp.ExtendedRichTextBox
Imports caBasic
Imports System.IO.Compression
Imports System.Drawing.Printing

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Right-aligns the paragraph in whichever rich-text box has focus on the selected tab of
    ''' tabCliente, then leaves bAlignRight as the only checked alignment button. Focus is read when
    ''' the click arrives, so this works only if pressing the button does not take focus away from
    ''' the text box. If no listed box on the current tab is focused, or the tab index is outside 0
    ''' to 8, neither the text nor any button state changes.
    ''' </summary>
    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
        ' The flag is raised before any SelectionAlignment or Checked assignment, so every change
        ' made in this handler happens while other toolbar updates are paused. It is cleared only
        ' by the last line of the method, so an exception in between leaves it set.
        yStopCBOs = True
        ' Tab 8 holds only rtfDoc. Tabs 0 to 7 each own a fixed run of the numbered boxes: 0 has
        ' Rtf1-Rtf2, 1 has Rtf3-Rtf8, 2 has Rtf9-Rtf10, 3 has Rtf11-Rtf16, 4 has Rtf17-Rtf22, 5
        ' has Rtf23-Rtf29, 6 has Rtf30-Rtf36 and 7 has Rtf37-Rtf42. If a box is added or moved to
        ' another tab, this chain and the one in bJustify_Click must both change, or the buttons
        ' will ignore that box.
        If tabCliente.SelectedIndex = 8 Then
            ' Tab 8 has a single candidate. When anything other than rtfDoc holds focus there, the
            ' outer If is passed over and control goes straight to clearing yStopCBOs.
            If rtfDoc.Focused Then
                ' The text is aligned before the button states change. If the assignment throws,
                ' the toolbar keeps its old state and never shows Right for a box that did not
                ' take it.
                rtfDoc.SelectionAlignment = RichTextAlign.Right

                ' All four alignment buttons are written, not just the pressed one. That keeps
                ' exactly one checked whatever state an earlier click or other code left behind.
                bAlignLeft.Checked = False
                ' Writing True to a button that is already checked leaves it checked, so a second
                ' click with the same box focused ends in the same four states as the first.
                bAlignRight.Checked = True
                ' Worked case: if Center was checked before the click, the four writes end with
                ' Left False, Right True, Center False and Justify False.
                bAlignCenter.Checked = False
                ' Until this last write runs, Right and a previously checked Justify can both read
                ' as checked at once. Only after it does the one-checked rule hold again.
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Only one control can hold focus at a time, so at most one branch of this ElseIf
            ' chain runs, and the order of the checks does not affect the result.
            If Rtf1.Focused Then
                ' Trace: with tab 0 selected and the caret in Rtf1, SelectedIndex is 0, the tab 8
                ' test fails and this branch is taken. Only Rtf1's alignment changes, and Rtf2
                ' keeps whatever it had.
                Rtf1.SelectionAlignment = RichTextAlign.Right

                ' Every branch repeats the same four Checked lines. A change to how the buttons
                ' react has to be made in each branch of both handlers.
                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf2.Focused Then
                ' Rtf2 is tested only when Rtf1 is not focused. If neither is, tab 0 ends with no
                ' alignment or button change.
                Rtf2.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Tab 1 checks six boxes, Rtf3 to Rtf8. An unfocused click leaves all six unchanged,
            ' as on every other tab.
            If Rtf3.Focused Then
                ' Rtf3 opens tab 1, numbered straight on from Rtf2 at the end of tab 0.
                Rtf3.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf4.Focused Then
                ' Trace: tab 1 with the caret in Rtf4 fails the Rtf3 test and matches here, and
                ' the four lines below leave Right checked. Rtf5 to Rtf8 are never examined.
                Rtf4.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf5.Focused Then
                Rtf5.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf6.Focused Then
                ' Each test reads Focused afresh and no record of an earlier active box is kept,
                ' so the box that counts is the one holding focus at the instant of the click.
                Rtf6.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf7.Focused Then
                ' Rtf7 is reached only after Rtf3, Rtf4, Rtf5 and Rtf6 all report no focus.
                Rtf7.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf8.Focused Then
                ' Rtf8 closes tab 1. Rtf9 belongs to tab 2, so with SelectedIndex 1 it is not
                ' tested even though its number follows on.
                Rtf8.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Tab 2 has only two boxes, Rtf9 and Rtf10, the same two-box shape as tab 0.
            If Rtf9.Focused Then
                Rtf9.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf10.Focused Then
                ' If Rtf10 is not focused either, the tab 2 branch ends without touching the
                ' toolbar. Whichever button was checked before keeps showing, even though no box
                ' was aligned.
                Rtf10.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Tab 3 covers six boxes, Rtf11 to Rtf16, the same count as tab 1.
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf13.Focused Then
                Rtf13.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf14.Focused Then
                ' Trace: the caret in Rtf14 on tab 3 makes the Rtf11, Rtf12 and Rtf13 tests fail
                ' before this one matches and sets Right on Rtf14 alone.
                Rtf14.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf16.Focused Then
                ' Rtf16 is the last box tested on tab 3, so that tab's count is 16 - 11 + 1 = 6.
                Rtf16.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Tab 4 runs from Rtf17 to Rtf22, again 22 - 17 + 1 = 6 boxes.
            If Rtf17.Focused Then
                Rtf17.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf20.Focused Then
                ' This branch is reached only when Rtf17, Rtf18 and Rtf19 all report no focus.
                Rtf20.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf21.Focused Then
                Rtf21.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf22.Focused Then
                ' After Rtf22 the numbering moves on to tab 5, which starts at Rtf23.
                Rtf22.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Tabs 5 and 6 each check seven boxes, one more than tabs 1, 3, 4 and 7. The numbering
            ' continues across tabs with no gaps, so Rtf30 starts tab 6.
            If Rtf23.Focused Then
                Rtf23.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf24.Focused Then
                Rtf24.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf26.Focused Then
                ' Trace: tab 5 with the caret in Rtf26 passes over Rtf23, Rtf24 and Rtf25, then
                ' sets Right on Rtf26 alone.
                Rtf26.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf29.Focused Then
                ' Rtf29 is the seventh box on tab 5, 29 - 23 + 1 = 7, and it is what makes this
                ' chain one longer than tab 4's.
                Rtf29.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Tab 6 spans Rtf30 to Rtf36, 36 - 30 + 1 = 7 boxes, the same length as tab 5.
            If Rtf30.Focused Then
                Rtf30.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf33.Focused Then
                ' Each box in this chain is tested at most once per click, and the first match
                ' ends the chain, so at most one box on tab 6 is changed.
                Rtf33.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf34.Focused Then
                Rtf34.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf36.Focused Then
                ' Rtf36 closes tab 6, and the next number, Rtf37, opens tab 7.
                Rtf36.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Tab 7 returns to six boxes, Rtf37 to Rtf42. The tabs sum to 2 + 6 + 2 + 6 + 6 + 7 +
            ' 7 + 6 = 42, so each of Rtf1 to Rtf42 appears in exactly one branch of this handler,
            ' with rtfDoc handled separately under tab 8.
            If Rtf37.Focused Then
                Rtf37.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf39.Focused Then
                Rtf39.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf40.Focused Then
                ' Trace: tab 7 with the caret in Rtf40 fails three tests, then this branch aligns
                ' Rtf40 and checks only Right.
                Rtf40.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf42.Focused Then
                ' Rtf42 is the last numbered box. A SelectedIndex of 7 with focus outside Rtf37 to
                ' Rtf42 drops out after this test with no change.
                Rtf42.SelectionAlignment = RichTextAlign.Right

                bAlignLeft.Checked = False
                bAlignRight.Checked = True
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        End If
        ' Other toolbar updates resume here on every normal path, including when nothing was
        ' focused. An early exit added above this line would leave them paused.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Same structure, tab-to-box mapping and focus rule as bAlignRight_Click, but sets Justify and
    ''' leaves only bJustify checked. The two handlers must list the same boxes under the same tab
    ''' indexes, or one button would work on a box the other ignores.
    ''' </summary>
    Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
        ' Raised before any change, as in bAlignRight_Click, so the alignment and Checked updates
        ' below run while other toolbar updates are paused. It is cleared only on the last line.
        yStopCBOs = True
        ' Tab 8 is tested first, but SelectedIndex has one value, so the order of the tab tests
        ' does not change which branch runs.
        If tabCliente.SelectedIndex = 8 Then
            ' As in the Right handler, tab 8 tests only rtfDoc. A click there with focus elsewhere
            ' skips straight to clearing yStopCBOs.
            If rtfDoc.Focused Then
                ' Justify is a member of RichTextAlign. The standard HorizontalAlignment used by a
                ' plain RichTextBox offers only Left, Right and Center, so this assignment relies
                ' on SelectionAlignment accepting RichTextAlign.
                rtfDoc.SelectionAlignment = RichTextAlign.Justify

                ' bAlignRight is cleared here as well, so pressing Justify after Right moves the
                ' checked mark instead of leaving two buttons checked.
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                ' Worked case: starting from Right checked, the writes end with Left False, Right
                ' False, Center False and Justify True. Between the previous write and this one,
                ' none of the four is checked.
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            If Rtf1.Focused Then
                ' Trace: tab 0 with the caret in Rtf2 fails this test and reaches the Rtf2 branch
                ' below. With the caret in Rtf1, only Rtf1 becomes justified.
                Rtf1.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf2.Focused Then
                Rtf2.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Tab 1 again covers Rtf3 to Rtf8, the same six boxes that bAlignRight_Click lists
            ' under index 1.
            If Rtf3.Focused Then
                Rtf3.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf5.Focused Then
                Rtf5.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf6.Focused Then
                ' Focused is read at click time here as well. Justify lands on whichever of these
                ' six boxes has focus, and no earlier active box is remembered.
                Rtf6.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf7.Focused Then
                Rtf7.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf8.Focused Then
                ' Rtf8 ends tab 1 here, just as in the Right handler.
                Rtf8.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Tab 2 holds Rtf9 and Rtf10 in both handlers.
            If Rtf9.Focused Then
                Rtf9.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf10.Focused Then
                ' If Rtf10 is also unfocused, the toolbar keeps its previous checked button, so
                ' Justify is never shown for a box that did not take it.
                Rtf10.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Tab 3 covers Rtf11 to Rtf16, six boxes, matching index 3 in the Right handler.
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf13.Focused Then
                Rtf13.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf16.Focused Then
                ' Rtf16 is the last of tab 3's six tests, and the pair of handlers must agree on
                ' it.
                Rtf16.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Tab 4 covers Rtf17 to Rtf22, the same six boxes as in bAlignRight_Click.
            If Rtf17.Focused Then
                Rtf17.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf20.Focused Then
                ' Trace: the caret in Rtf20 on tab 4 passes three failing tests, then justifies
                ' Rtf20 alone and checks only bJustify.
                Rtf20.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf21.Focused Then
                Rtf21.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Tab 5 covers the seven boxes Rtf23 to Rtf29, the same run as in bAlignRight_Click.
            If Rtf23.Focused Then
                Rtf23.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf24.Focused Then
                Rtf24.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf29.Focused Then
                ' Rtf29 ends tab 5's seven-box chain. With no match by here, tab 5 leaves
                ' everything unchanged.
                Rtf29.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Tab 6 covers Rtf30 to Rtf36, seven boxes.
            If Rtf30.Focused Then
                Rtf30.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf33.Focused Then
                ' Trace: the caret in Rtf33 fails the Rtf30, Rtf31 and Rtf32 tests, then this
                ' branch justifies Rtf33.
                Rtf33.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf34.Focused Then
                Rtf34.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Tab 7 covers Rtf37 to Rtf42, six boxes. With these, the Justify chain covers the
            ' same 42 numbered boxes plus rtfDoc as the Right chain.
            If Rtf37.Focused Then
                Rtf37.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf39.Focused Then
                Rtf39.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            ElseIf Rtf42.Focused Then
                ' Rtf42 is the last test. With focus on none of Rtf37 to Rtf42, tab 7 leaves the
                ' text and all four buttons as they were.
                Rtf42.SelectionAlignment = RichTextAlign.Justify

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                ' In every branch of this handler, the pressed button is the last of the four
                ' written. In bAlignRight_Click it is the second.
                bJustify.Checked = True
            End If
        End If
        ' Cleared on every normal path, whether or not a box was focused. An exception above
        ' leaves the flag set.
        yStopCBOs = False
    End Sub
End Class
