Imports caSharp

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Underline toolbar handler. Only the field that holds focus on the tab given by
    ''' tabConc.SelectedIndex is changed. If no field on that tab has focus, nothing changes, not
    ''' even btnUnderline.Checked. The same applies when the index is outside 0 to 12; SelectedIndex
    ''' is -1 when no tab is selected. There are 49 fields: rtfDoc plus Rtf1 to Rtf48. Each has its
    ''' own copy of the same read, change and write-back block, so a change to the toggle must be
    ''' made in every copy.
    ''' </summary>
    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) Handles btnUnderline.Click
        ' yStopCBOs stays True from here until after the Try block. Any code that runs while a
        ' selection style is being written sees it set.
        yStopCBOs = True
        ' Any exception in this block is caught and dropped. The user sees no message, and
        ' execution carries on to the reset of yStopCBOs.
        Try
            ' Tab 12 holds a single field, rtfDoc, and tabs 0 to 11 follow below. Only the current
            ' tab's fields are checked. A field moved to another tab must also move to that tab's
            ' branch, or clicks in it will do nothing.
            If tabConc.SelectedIndex = 12 Then
                ' A selection in rtfDoc is left alone unless rtfDoc itself has focus at the moment
                ' of the click.
                If rtfDoc.Focused Then
                    ' The toggle's direction comes from the selection's own Underline value, not
                    ' from btnUnderline.Checked. If moving the caret has left the button out of
                    ' step, the next click brings it back into line instead of inverting it.
                    If rtfDoc.SelectionCharStyle.Underline = True Then
                        ' Checked is set before the style is written. If the write throws, the
                        ' Catch below ends the handler and the button still shows the new state,
                        ' whatever the write did to the text.
                        btnUnderline.Checked = False
                        ' Only Underline is changed on the style read from the selection. The
                        ' whole style is then written back, so its other attributes return as they
                        ' were read.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' Underline is the only member of style assigned in this branch, so every
                        ' other member keeps the value the read on the line above returned.
                        style.Underline = False
                        ' Assigning back through SelectionCharStyle is the step that changes
                        ' rtfDoc. If anything throws before this line, the text in rtfDoc is as it
                        ' was and only Checked has moved.
                        rtfDoc.SelectionCharStyle = style
                    Else
                        ' When the selection is not underlined, the button is checked and
                        ' underline is switched on. After either branch, Checked matches the
                        ' Underline value just written.
                        btnUnderline.Checked = True
                        ' This second read of the selection comes after Checked is set. Any
                        ' handler that runs on that change does so with yStopCBOs already True and
                        ' before the style is fetched.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' A literal True is assigned, not the inverse of the read, so the outcome
                        ' depends only on which branch the test above chose.
                        style.Underline = True
                        ' After this write, a second click on rtfDoc with the same selection reads
                        ' Underline as True, takes the first branch and removes it again.
                        rtfDoc.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 0 Then
                ' Tab 0 checks Rtf2, Rtf3, Rtf4 and then Rtf1. At most one control holds focus at
                ' a time, so this order does not change which field is styled.
                If Rtf2.Focused Then
                    ' Rtf2 is tested first on tab 0. Once its focus test passes, the ElseIf chain
                    ' ends and Rtf3, Rtf4 and Rtf1 are not looked at on this click.
                    If Rtf2.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Underline = False
                        ' If Rtf2's selection was underlined, this write leaves it not underlined
                        ' and the button unchecked, so both agree before the handler returns.
                        Rtf2.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        ' The style is read again instead of reusing the value from the test, and
                        ' each branch holds its own local style scoped to that branch.
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Underline = True
                        ' For example, a caret inside plain text in Rtf2 reads Underline False.
                        ' The branch sets Checked True, then writes True back at that caret
                        ' position.
                        Rtf2.SelectionCharStyle = style
                    End If
                ElseIf Rtf3.Focused Then
                    ' This test is reached only when Rtf2 lacks focus. It reads Rtf3's current
                    ' selection each time, so a button left checked from another field has no
                    ' effect here.
                    If Rtf3.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        ' Only the Underline flag flips. Any other attribute the style carries
                        ' goes back to Rtf3 as it was read.
                        style.Underline = False
                        Rtf3.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        style.Underline = True
                        ' Nothing after this write in the handler touches Rtf3 again. Control
                        ' falls through to End Try and the reset of yStopCBOs.
                        Rtf3.SelectionCharStyle = style
                    End If
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is the third field tested on tab 0, after Rtf2 and Rtf3 have both
                    ' returned False for Focused.
                    If Rtf4.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        ' A selection in Rtf4 that reads as underlined becomes not underlined
                        ' here. A caret with no selection goes through the same steps, using
                        ' whatever style the control reports at that point.
                        style.Underline = False
                        Rtf4.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        style.Underline = True
                        ' For example, take tab 0 selected and Rtf4 focused on a selection reading
                        ' Underline False. The chain skips Rtf2 and Rtf3, takes this Else branch,
                        ' and ends with Rtf4 underlined and the button checked.
                        Rtf4.SelectionCharStyle = style
                    End If
                ElseIf Rtf1.Focused Then
                    ' Rtf1 is tested last on tab 0. If focus is on any control other than these
                    ' four, the chain falls through and the handler only resets yStopCBOs.
                    If Rtf1.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Underline = False
                        ' The button is unchecked before this write runs, so the toolbar already
                        ' reads as off when Rtf1's selection is changed.
                        Rtf1.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Underline = True
                        ' The handler reads nothing back from Rtf1 after this write. Checked
                        ' therefore reflects the value written here, not a value re-read from the
                        ' text.
                        Rtf1.SelectionCharStyle = style
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 1 Then
                ' Tab 1 covers Rtf5 and Rtf6.
                If Rtf5.Focused Then
                    ' Suppose SelectedIndex is 1 but the focused field belongs to a different tab.
                    ' Neither Rtf5 nor Rtf6 matches, and the click changes nothing.
                    If Rtf5.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Underline = False
                        ' With the flag now False, the next read of Rtf5's selection at the same
                        ' spot takes the Else branch, so a second click makes the text underlined
                        ' again.
                        Rtf5.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Underline = True
                        ' For example, Rtf5 focused with a plain word selected ends with Checked
                        ' True and Underline True. The Rtf6 branch below is not evaluated.
                        Rtf5.SelectionCharStyle = style
                    End If
                ElseIf Rtf6.Focused Then
                    ' Rtf6 is checked only after Rtf5's Focused returns False.
                    If Rtf6.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        ' Only style's flag is set on this line. The text in Rtf6 is changed by
                        ' the assignment that follows.
                        style.Underline = False
                        Rtf6.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        style.Underline = True
                        ' Rtf6 is the last field on tab 1. After this branch the tab 1 block ends
                        ' and control goes to End Try.
                        Rtf6.SelectionCharStyle = style
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf7 to Rtf10.
                If Rtf7.Focused Then
                    ' Tab 2 starts its chain with Rtf7. The four fields Rtf7 to Rtf10 are tested
                    ' in ascending order.
                    If Rtf7.SelectionCharStyle.Underline = True Then
                        ' The button is unchecked before the style for Rtf7 is fetched and
                        ' written, and all of this happens while yStopCBOs is still True.
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Underline = False
                        Rtf7.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 2 and a caret in Rtf7 inside
                        ' non-underlined text, Checked becomes True and the style at the caret is
                        ' written with Underline True.
                        Rtf7.SelectionCharStyle = style
                    End If
                ElseIf Rtf8.Focused Then
                    ' This test is reached when Rtf7 is not focused. The value read here is Rtf8's
                    ' own, so a button state carried over from Rtf7 does not decide the direction.
                    If Rtf8.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Underline = False
                        ' After this line, Rtf8's selection reads Underline False, which matches
                        ' the Checked False set three lines up.
                        Rtf8.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Underline = True
                        ' The value passed here does not depend on how much text Rtf8 has
                        ' selected. One read and one write handle the whole click.
                        Rtf8.SelectionCharStyle = style
                    End If
                ElseIf Rtf9.Focused Then
                    ' This is tab 2's third check, and Rtf7 and Rtf8 have already returned False
                    ' for Focused.
                    If Rtf9.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Underline = False
                        ' As a worked case, Rtf9 holds a selected word that reads Underline True.
                        ' Checked goes False and this write sends Underline False, so a repeat
                        ' click would take the Else branch.
                        Rtf9.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Underline = True
                        ' After this write, btnUnderline.Checked and Rtf9's selection flag both
                        ' read True.
                        Rtf9.SelectionCharStyle = style
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is last on tab 2. If none of Rtf7 to Rtf10 has focus, the tab 2 block
                    ' changes nothing and only the reset after End Try runs.
                    If Rtf10.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Underline = False
                        ' The write goes through SelectionCharStyle, the same property that was
                        ' read, so it targets the selection that was tested.
                        Rtf10.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Underline = True
                        ' For example, with focus in Rtf10 and an empty selection reading False,
                        ' Checked becomes True and True is written at the caret.
                        Rtf10.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 and Rtf12.
                If Rtf11.Focused Then
                    ' Tab 3 holds two fields, and Rtf11 is tested before Rtf12.
                    If Rtf11.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Underline = False
                        ' The Checked False set above and this write together leave Rtf11 and the
                        ' button agreeing on off.
                        Rtf11.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 3, Rtf11 focused and plain text
                        ' selected, a second click after this write reads True and clears it.
                        Rtf11.SelectionCharStyle = style
                    End If
                ElseIf Rtf12.Focused Then
                    ' Rtf12 is tested only if Rtf11 is not focused, and tab 3 has no third field.
                    If Rtf12.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Underline = False
                        ' Rtf12's selection is written with the flag cleared. The style read on
                        ' the line above supplies every other member.
                        Rtf12.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Underline = True
                        ' This is the final write that tab 3 can make. After it, control leaves
                        ' the If chain.
                        Rtf12.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf13 to Rtf15.
                If Rtf13.Focused Then
                    ' Tab 4 tests Rtf13, Rtf14 and Rtf15 in that order.
                    If Rtf13.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Underline = False
                        ' Rtf13 reported Underline on at the test, and this write turns it off.
                        Rtf13.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Underline = True
                        ' For example, with Rtf13 focused on a word that is not underlined,
                        ' Checked is set True first and then this write runs. The Rtf14 and Rtf15
                        ' checks below are skipped.
                        Rtf13.SelectionCharStyle = style
                    End If
                ElseIf Rtf14.Focused Then
                    ' Rtf14 is the middle field of tab 4 and is reached after Rtf13's Focused
                    ' returns False.
                    If Rtf14.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Underline = False
                        ' After this write, Rtf14's selection and the button both read off. The
                        ' toolbar state then matches the field just styled, not any earlier field.
                        Rtf14.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Underline = True
                        ' Rtf14 is switched on with the literal True, whatever the button showed
                        ' before the click.
                        Rtf14.SelectionCharStyle = style
                    End If
                ElseIf Rtf15.Focused Then
                    ' Rtf15 is last on tab 4, so focus on any other control of that tab falls
                    ' through all three tests.
                    If Rtf15.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Underline = False
                        Rtf15.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Underline = True
                        ' For example, take tab 4 with Rtf15 focused on a selection reading False.
                        ' Rtf13 and Rtf14 both fail their focus tests, and this branch sets
                        ' Checked True and writes Underline True.
                        Rtf15.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' Tab 5 has five fields, Rtf16 to Rtf20, tested in ascending order, and Rtf16
                    ' is first.
                    If Rtf16.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Underline = False
                        ' Rtf16's selection is now off, and the handler makes no further reads of
                        ' it before the reset of yStopCBOs.
                        Rtf16.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 5 and Rtf16 focused on plain text, one
                        ' click turns both the flag and the button on.
                        Rtf16.SelectionCharStyle = style
                    End If
                ElseIf Rtf17.Focused Then
                    ' This test is reached only when Rtf16 is not focused, and Rtf17's own
                    ' selection decides the direction.
                    If Rtf17.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Underline = False
                        ' Clearing the flag on style here and writing it on the next line is the
                        ' full change for Rtf17's underlined selection.
                        Rtf17.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Underline = True
                        ' Rtf17 ends this branch with Underline True, and Checked was set True
                        ' three lines earlier.
                        Rtf17.SelectionCharStyle = style
                    End If
                ElseIf Rtf18.Focused Then
                    ' Rtf18 is the third of the five fields on tab 5.
                    If Rtf18.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Underline = False
                        ' For example, suppose Rtf18's selection reads True. Checked goes False,
                        ' style.Underline becomes False, and the write leaves a selection that the
                        ' next click would underline again.
                        Rtf18.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Underline = True
                        ' Rtf18 gets Underline True here, matching the Checked True set before the
                        ' read.
                        Rtf18.SelectionCharStyle = style
                    End If
                ElseIf Rtf19.Focused Then
                    ' Rtf19 is tested after Rtf16 to Rtf18 all report no focus.
                    If Rtf19.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Underline = False
                        ' Only the underline flag on Rtf19's style differs from what was read.
                        Rtf19.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Underline = True
                        ' After this write, the toolbar and Rtf19 agree on underline on.
                        Rtf19.SelectionCharStyle = style
                    End If
                ElseIf Rtf20.Focused Then
                    ' Rtf20 is the last field of tab 5. If it also lacks focus, the tab 5 block
                    ' makes no change.
                    If Rtf20.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Underline = False
                        ' For example, with SelectedIndex 5 and Rtf20 focused on an underlined
                        ' selection, the four earlier focus tests fail. This branch then unchecks
                        ' the button and writes Underline False.
                        Rtf20.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Underline = True
                        ' Rtf20's selection is underlined by this write, and Checked was set True
                        ' before the style was read.
                        Rtf20.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf21 to Rtf23.
                If Rtf21.Focused Then
                    ' Tab 6 checks Rtf21, Rtf22 and Rtf23, with Rtf21 first.
                    If Rtf21.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Underline = False
                        ' This write clears underline on Rtf21's selection. Checked was already
                        ' set False, so the two agree.
                        Rtf21.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Underline = True
                        ' For example, on tab 6 with Rtf21 focused on plain text, Checked is set
                        ' True and then the style with Underline True goes back to Rtf21.
                        Rtf21.SelectionCharStyle = style
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 is the middle field on tab 6 and is tested only when Rtf21 reports no
                    ' focus.
                    If Rtf22.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Underline = False
                        ' The flag written to Rtf22 is the literal False, the opposite of the True
                        ' seen at the test.
                        Rtf22.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Underline = True
                        ' Rtf22 is now underlined at its selection and the button is checked.
                        Rtf22.SelectionCharStyle = style
                    End If
                ElseIf Rtf23.Focused Then
                    ' Rtf23 is the last field of tab 6. With no focus in Rtf21 to Rtf23, the click
                    ' changes nothing.
                    If Rtf23.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Underline = False
                        ' For example, with Rtf23 focused on a selection reading True, the button
                        ' goes off, the flag is cleared, the style is written back, and control
                        ' leaves for End Try.
                        Rtf23.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Underline = True
                        ' Rtf23's selection gets Underline True, and nothing later in the handler
                        ' reads it again.
                        Rtf23.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 has the most fields, Rtf24 to Rtf33. A new field on this tab needs its own
                ' ElseIf in this chain, or clicks in it will do nothing.
                If Rtf24.Focused Then
                    ' Rtf24 is the first of ten checks on tab 7. A focus in Rtf33 passes through
                    ' nine failed tests before its branch is reached.
                    If Rtf24.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Underline = False
                        ' This write clears underline on Rtf24's selection.
                        Rtf24.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 7 and Rtf24 focused on a plain
                        ' selection, the first test in tab 7's chain matches and this write
                        ' underlines it.
                        Rtf24.SelectionCharStyle = style
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 is the second check on tab 7.
                    If Rtf25.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Underline = False
                        ' Rtf25 leaves this branch with underline off and the button unchecked.
                        Rtf25.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Underline = True
                        ' Rtf25 gets True here however many times the button was clicked before;
                        ' only the test above decides.
                        Rtf25.SelectionCharStyle = style
                    End If
                ElseIf Rtf26.Focused Then
                    ' Rtf26 is the third check on tab 7, after Rtf24 and Rtf25.
                    If Rtf26.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Underline = False
                        ' For example, if Rtf26's selection reads True, after this line it reads
                        ' False and Checked is False.
                        Rtf26.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Underline = True
                        ' This write underlines Rtf26's selection.
                        Rtf26.SelectionCharStyle = style
                    End If
                ElseIf Rtf27.Focused Then
                    ' Rtf27 is the fourth check on tab 7.
                    If Rtf27.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Underline = False
                        ' The unchanged members of the style read from Rtf27 go back to it with
                        ' this write.
                        Rtf27.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Underline = True
                        ' For example, on tab 7 with a plain word in Rtf27, Rtf24 to Rtf26 fail
                        ' their focus tests. This branch ends with Checked True and the word
                        ' underlined.
                        Rtf27.SelectionCharStyle = style
                    End If
                ElseIf Rtf28.Focused Then
                    ' Rtf28 is the fifth check on tab 7.
                    If Rtf28.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Underline = False
                        ' Rtf28's selection loses underline with this write.
                        Rtf28.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Underline = True
                        ' Rtf28 is written with True, so a repeat click would now read True and
                        ' take the first branch.
                        Rtf28.SelectionCharStyle = style
                    End If
                ElseIf Rtf29.Focused Then
                    ' Rtf29 is the sixth check on tab 7.
                    If Rtf29.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Underline = False
                        ' For example, one click on an underlined selection in Rtf29 sets Checked
                        ' False, and then this write turns the flag off.
                        Rtf29.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Underline = True
                        ' The flag set on the line above reaches Rtf29 only through this
                        ' assignment.
                        Rtf29.SelectionCharStyle = style
                    End If
                ElseIf Rtf30.Focused Then
                    ' For example, suppose tab 7 is selected and Rtf30 has focus on a word that is
                    ' not underlined. One click underlines the word and checks the button, and a
                    ' second click removes both.
                    If Rtf30.SelectionCharStyle.Underline = True Then
                        ' This branch is reached after six failed focus tests on tab 7. The button
                        ' goes off before Rtf30's style is read.
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Underline = False
                        Rtf30.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Underline = True
                        ' Rtf30 is the seventh of tab 7's ten fields, and this write ends its Else
                        ' branch.
                        Rtf30.SelectionCharStyle = style
                    End If
                ElseIf Rtf31.Focused Then
                    ' Rtf31 is the eighth check on tab 7.
                    If Rtf31.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Underline = False
                        ' After this write, Rtf31 and the toolbar both show underline off.
                        Rtf31.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Underline = True
                        ' For example, suppose Rtf31 is focused on plain text while the button is
                        ' already checked from another field. The read decides, so Checked is set
                        ' True again and underline goes on.
                        Rtf31.SelectionCharStyle = style
                    End If
                ElseIf Rtf32.Focused Then
                    ' Rtf32 is the ninth check on tab 7.
                    If Rtf32.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Underline = False
                        ' This write clears underline on Rtf32's selection.
                        Rtf32.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Underline = True
                        ' Rtf32 gets True, and its other style members stay as read.
                        Rtf32.SelectionCharStyle = style
                    End If
                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the last of tab 7's ten tests. If Rtf33 lacks focus too, nothing on
                    ' tab 7 changes.
                    If Rtf33.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Underline = False
                        ' For example, on tab 7 with Rtf33 focused on a selection reading True,
                        ' the nine earlier tests fail and this branch unchecks the button and
                        ' writes False.
                        Rtf33.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Underline = True
                        ' Rtf33 is underlined by this write, the last one that tab 7 can make.
                        Rtf33.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 8 Then
                ' Tab 8 covers Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' Tab 8 tests Rtf34 to Rtf38 in order, with Rtf34 first.
                    If Rtf34.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Underline = False
                        ' Rtf34's selection is written with the flag cleared.
                        Rtf34.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 8 and Rtf34 focused on plain text,
                        ' Checked is set True and then Underline True is written.
                        Rtf34.SelectionCharStyle = style
                    End If
                ElseIf Rtf35.Focused Then
                    ' Rtf35 is the second check on tab 8.
                    If Rtf35.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Underline = False
                        ' Rtf35 now reads off, matching Checked False.
                        Rtf35.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Underline = True
                        Rtf35.SelectionCharStyle = style
                    End If
                ElseIf Rtf36.Focused Then
                    ' Rtf36 is the third check on tab 8.
                    If Rtf36.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Underline = False
                        ' For example, if Rtf36 is underlined, one click leaves both the flag and
                        ' the button off, and a second click turns both on.
                        Rtf36.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Underline = True
                        Rtf36.SelectionCharStyle = style
                    End If
                ElseIf Rtf37.Focused Then
                    ' If this line runs, Rtf34 to Rtf36 have no focus. Rtf37 is the fourth check
                    ' on tab 8.
                    If Rtf37.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Underline = False
                        Rtf37.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Underline = True
                        ' Rtf37 leaves this branch with underline on.
                        Rtf37.SelectionCharStyle = style
                    End If
                ElseIf Rtf38.Focused Then
                    ' Rtf38 is last on tab 8, so focus elsewhere on the tab leaves the text and
                    ' the button unchanged.
                    If Rtf38.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Underline = False
                        ' For example, with Rtf38 focused on a selection reading True, Rtf34 to
                        ' Rtf37 fail their tests and this write clears the flag.
                        Rtf38.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Underline = True
                        Rtf38.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 9 Then
                ' Tab 9 covers Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' Tab 9 tests Rtf39 to Rtf43 in ascending order, with Rtf39 first.
                    If Rtf39.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Underline = False
                        ' Rtf39's underlined selection is cleared by this write, and the button is
                        ' already off.
                        Rtf39.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 9 and Rtf39 focused on plain text, one
                        ' click leaves the text underlined and the button checked.
                        Rtf39.SelectionCharStyle = style
                    End If
                ElseIf Rtf40.Focused Then
                    ' Rtf40 is reached only when Rtf39 is not focused.
                    If Rtf40.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Underline = False
                        ' After this write, Rtf40's selection reads Underline False.
                        Rtf40.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Underline = True
                        Rtf40.SelectionCharStyle = style
                    End If
                ElseIf Rtf41.Focused Then
                    ' Rtf41 is the third check on tab 9.
                    If Rtf41.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Underline = False
                        Rtf41.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Underline = True
                        ' This write underlines Rtf41's selection to match the Checked True set
                        ' earlier in the branch.
                        Rtf41.SelectionCharStyle = style
                    End If
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the fourth check on tab 9.
                    If Rtf42.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Underline = False
                        ' For example, if Rtf42's selection reads True, Checked goes False and
                        ' this write sends False, so a repeat click takes the Else branch.
                        Rtf42.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Underline = True
                        Rtf42.SelectionCharStyle = style
                    End If
                ElseIf Rtf43.Focused Then
                    ' Rtf43 is the last check on tab 9. If none of Rtf39 to Rtf43 has focus,
                    ' nothing changes.
                    If Rtf43.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Underline = False
                        Rtf43.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Underline = True
                        ' Rtf43 gets Underline True, and its other style members stay as read.
                        Rtf43.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 10 Then
                ' Tab 10 covers Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' Tab 10 tests Rtf44 to Rtf47 in order, with Rtf44 first.
                    If Rtf44.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Underline = False
                        ' Rtf44's selection loses underline with this write.
                        Rtf44.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 10 and Rtf44 focused on plain text,
                        ' Checked is set True and Underline True is written.
                        Rtf44.SelectionCharStyle = style
                    End If
                ElseIf Rtf45.Focused Then
                    ' Rtf45 is reached after Rtf44's Focused returns False.
                    If Rtf45.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Underline = False
                        Rtf45.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Underline = True
                        ' Rtf45 is underlined by this write, and a second click would read True
                        ' and clear it.
                        Rtf45.SelectionCharStyle = style
                    End If
                ElseIf Rtf46.Focused Then
                    ' Rtf46 is the third check on tab 10.
                    If Rtf46.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Underline = False
                        ' After this write, Rtf46 and the toolbar agree on underline off.
                        Rtf46.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Underline = True
                        Rtf46.SelectionCharStyle = style
                    End If
                ElseIf Rtf47.Focused Then
                    ' Rtf47 is the last check on tab 10, and focus on any other control of that
                    ' tab changes nothing.
                    If Rtf47.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Underline = False
                        Rtf47.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Underline = True
                        ' For example, on tab 10 with Rtf47 focused on a selection reading False,
                        ' three focus tests fail, this branch sets Checked True, and this write
                        ' underlines the selection.
                        Rtf47.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 holds only Rtf48. Focus anywhere else on this tab leaves both the text
                ' and the button unchanged.
                If Rtf48.Focused Then
                    ' Rtf48's own selection decides the direction, whatever state the button was
                    ' left in by an earlier tab.
                    If Rtf48.SelectionCharStyle.Underline = True Then
                        btnUnderline.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Underline = False
                        ' This write clears underline on Rtf48, and it is the last field in the
                        ' whole chain.
                        Rtf48.SelectionCharStyle = style
                    Else
                        btnUnderline.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Underline = True
                        ' For example, with SelectedIndex 11 and Rtf48 focused on plain text,
                        ' Checked becomes True and this write underlines it. Control then reaches
                        ' End Try and the reset of yStopCBOs.
                        Rtf48.SelectionCharStyle = style
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' The Catch swallows every exception, so this reset runs on every path out of the Try,
        ' including a failed style write.
        yStopCBOs = False
    End Sub

End Class
