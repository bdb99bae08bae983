Imports caSharp

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles bold on the selection of whichever rich-text field has focus on the current tab, and
    ''' sets btnBold.Checked to the new state. If no listed field on that tab has focus, or the tab
    ''' index is not one handled below, nothing changes, not even the button.
    ''' </summary>
    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
        ' yStopCBOs stays True for the whole toggle. It is lowered only after the Try block, which
        ' catches every Exception, so it is reset even when a style read or write throws.
        yStopCBOs = True
        ' Every step from the tab test to the last style write is inside this Try. An exception
        ' from any field ends the whole click quietly, so no later field is tried and no message
        ' is shown.
        Try
            ' Each tab index maps to its own fixed set of fields, and only those fields respond
            ' while that tab is selected. A field added to a tab, or a tab that is reordered,
            ' needs its index and field list changed here too, or the button silently does nothing
            ' for it.
            If tabConc.SelectedIndex = 12 Then
                ' Index 12 has only rtfDoc. When it lacks focus the click is ignored.
                If rtfDoc.Focused Then
                    ' The current Bold of the selection decides the direction: bold text is
                    ' unbolded, and anything else is bolded. For a selection with mixed
                    ' formatting, whatever SelectionCharStyle reports for Bold picks the
                    ' direction.
                    If rtfDoc.SelectionCharStyle.Bold = True Then
                        ' The button state is set before the style is applied. If reading or
                        ' writing the style then throws, the Catch below swallows it and the
                        ' button keeps the state set here.
                        btnBold.Checked = False
                        ' This is a read-modify-write on the whole style, so only Bold is changed
                        ' and the other character attributes of the selection are passed back as
                        ' they were read.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' At this point only the local style has changed. The field shows no
                        ' difference until the assignment below writes the style back through
                        ' SelectionCharStyle.
                        style.Bold = False
                        ' The changed style is written back through SelectionCharStyle. This
                        ' assignment is the step that applies the change to the field, so it must
                        ' come after Bold is set on the local copy.
                        rtfDoc.SelectionCharStyle = style
                        ' The write-back has already happened by now, so clearing the local
                        ' variable does not undo or alter the style that rtfDoc now holds.
                        style = Nothing
                    Else
                        ' This is the mirror of the branch above. The button is shown pressed,
                        ' then the same style is written back with Bold set to True.
                        btnBold.Checked = True
                        ' The style is read again here instead of reusing the value tested above.
                        ' The If only decided the direction, and this read supplies the attributes
                        ' that are written back.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' For example, with a plain selection the test above reads Bold as False,
                        ' so this branch runs. The button shows pressed, and Bold True is what
                        ' goes back to the field.
                        style.Bold = True
                        ' After this write, a second click on the same selection reads Bold as
                        ' True and takes the other branch. Repeated clicks therefore alternate
                        ' between bold and plain.
                        rtfDoc.SelectionCharStyle = style
                        ' As in the unbold branch, the field already holds the new style, so this
                        ' clear has no effect on it.
                        style = Nothing
                    End If

                End If
            ElseIf tabConc.SelectedIndex = 0 Then
                ' On tab 0 the fields are tested in the order Rtf2, Rtf3, Rtf4, Rtf1. Only the
                ' first focused one in this chain is changed.
                If Rtf2.Focused Then
                    ' Rtf2 is checked first on tab 0. Its test reads the style once to decide the
                    ' direction, and the chosen branch then reads it again before changing Bold.
                    If Rtf2.SelectionCharStyle.Bold = True Then
                        ' In this branch and every other, Checked is set to the Bold value that is
                        ' about to be written, which is False here.
                        btnBold.Checked = False
                        ' The read-modify-write starts here. The full current style of Rtf2's
                        ' selection is fetched so that only Bold is changed.
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Bold = False
                        ' This write-back is the only step that changes Rtf2. If it throws, the
                        ' button is already unchecked when the Catch takes over.
                        Rtf2.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' For example, with tab 0 selected, Rtf2 focused and an unbolded word
                        ' selected, Bold reads False above. Control lands here and the button
                        ' shows pressed.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Bold = True
                        Rtf2.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf3.Focused Then
                    ' Rtf3 is tested only when Rtf2 does not have focus. At most one control holds
                    ' input focus at a time, so the order of this chain does not change which
                    ' field is picked.
                    If Rtf3.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        style.Bold = False
                        Rtf3.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' This mirrors the Rtf3 unbold branch. The pressed button and the Bold
                        ' True written below stay in step unless the read or the write throws.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        style.Bold = True
                        Rtf3.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf4.Focused Then
                    ' For example, with tab 0 selected, Rtf4 focused and a bold selection, the
                    ' Rtf2 and Rtf3 tests are False and this one is True. Bold reads True, so the
                    ' button is unchecked and Bold False is written.
                    If Rtf4.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        style.Bold = False
                        Rtf4.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' This branch has the same shape as all the others, and only the control
                        ' name differs. A change to the toggle logic must be repeated here and in
                        ' every other branch.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        style.Bold = True
                        Rtf4.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf1.Focused Then
                    ' Rtf1 is last in the tab 0 chain even though it has the lowest number. With
                    ' only one control focused, its place in the chain has no effect on the
                    ' result.
                    If Rtf1.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Bold = False
                        Rtf1.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' If reading Rtf1's SelectionCharStyle on the next lines throws, the
                        ' exception ends the click after the button has already been set to
                        ' pressed.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Bold = True
                        Rtf1.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 1 Then
                ' Tab 1 covers Rtf5 and Rtf6. Every field follows the same pattern: read the
                ' style, flip Bold, write it back.
                If Rtf5.Focused Then
                    ' On tab 1, Rtf5 is tested first. If focus sits on any control other than Rtf5
                    ' or Rtf6 while tab 1 is selected, both tests are False and the click changes
                    ' nothing.
                    If Rtf5.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Bold = False
                        Rtf5.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' For example, with Rtf5 focused and a plain selection, Bold reads False.
                        ' This branch sets the button pressed and writes Bold True.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Bold = True
                        Rtf5.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf6.Focused Then
                    ' Rtf6 is reached only when Rtf5 lacks focus. It is the last field tested on
                    ' tab 1.
                    If Rtf6.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        style.Bold = False
                        Rtf6.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' After this branch both the button and Rtf6's selection report bold. The
                        ' next click on the same selection therefore goes to the unbold branch
                        ' above.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        style.Bold = True
                        Rtf6.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf7 to Rtf10.
                If Rtf7.Focused Then
                    ' Tab 2's chain begins with Rtf7. Its four fields are tested in ascending
                    ' order, and the ElseIf chain stops at the first focused one.
                    If Rtf7.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Bold = False
                        Rtf7.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' For example, with Rtf7 focused and a selection that is not bold, Checked
                        ' becomes True and Bold True is written to Rtf7. Rtf8 to Rtf10 are never
                        ' examined.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Bold = True
                        Rtf7.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 is reached only when Rtf7 has no focus.
                    If Rtf8.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Bold = False
                        Rtf8.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Bold = True
                        Rtf8.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf9.Focused Then
                    ' For example, with tab 2 selected, Rtf9 focused and a plain selection, Rtf7
                    ' and Rtf8 report no focus and this test is True. Bold reads False, so the
                    ' Else branch below presses the button and writes Bold True.
                    If Rtf9.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Bold = False
                        Rtf9.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' The example above lands in this branch. It sets the button before the
                        ' style is read, so a failed read still leaves it pressed.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Bold = True
                        Rtf9.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is the last field on tab 2. If focus is anywhere else on that tab,
                    ' control falls past this test and the click changes nothing.
                    If Rtf10.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Bold = False
                        Rtf10.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' As elsewhere, Checked is set before the write, and its value equals the
                        ' Bold that is written, True here.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Bold = True
                        Rtf10.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 and Rtf12.
                If Rtf11.Focused Then
                    ' Tab 3's chain begins with Rtf11. Both branches use the same toggle as every
                    ' other tab.
                    If Rtf11.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Bold = False
                        Rtf11.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' For example, with Rtf11 focused and a selection that is not bold, the
                        ' button is pressed and Bold True is written back through
                        ' Rtf11.SelectionCharStyle.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Bold = True
                        Rtf11.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf12.Focused Then
                    ' Rtf12 closes the tab 3 chain. If neither Rtf11 nor Rtf12 is focused, the
                    ' handler goes straight to the end of the Try.
                    If Rtf12.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Bold = False
                        Rtf12.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' This mirrors the Rtf12 unbold branch above, with True in place of False
                        ' for both the button and Bold.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Bold = True
                        Rtf12.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf13 to Rtf15.
                If Rtf13.Focused Then
                    ' Tab 4 tests Rtf13, Rtf14 and Rtf15 in that order, and at most one of them is
                    ' changed per click.
                    If Rtf13.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Bold = False
                        Rtf13.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Bold = True
                        Rtf13.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf14.Focused Then
                    ' For example, with tab 4 selected, Rtf14 focused and a bold selection, the
                    ' Rtf13 test is False and this one is True. Bold reads True, so the button is
                    ' unchecked and Bold False is written.
                    If Rtf14.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Bold = False
                        Rtf14.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Bold = True
                        Rtf14.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf15.Focused Then
                    ' Rtf15 is the last field tested on tab 4.
                    If Rtf15.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Bold = False
                        Rtf15.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' If the read on the next line fails for Rtf15, the button stays pressed
                        ' and the field keeps its old style, because the write is never reached.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Bold = True
                        Rtf15.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' Tab 5 has five fields, Rtf16 to Rtf20, tested in ascending order.
                    If Rtf16.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Bold = False
                        Rtf16.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Bold = True
                        Rtf16.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf17.Focused Then
                    ' Rtf17 is tested only when Rtf16 lacks focus.
                    If Rtf17.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Bold = False
                        Rtf17.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Bold = True
                        Rtf17.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf18.Focused Then
                    ' For example, with tab 5 selected, Rtf18 focused and a plain selection, Rtf16
                    ' and Rtf17 are passed over. Bold reads False, so the Else branch presses the
                    ' button and writes Bold True.
                    If Rtf18.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Bold = False
                        Rtf18.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Bold = True
                        Rtf18.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf19.Focused Then
                    ' Rtf19 is the fourth of the five fields on tab 5.
                    If Rtf19.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Bold = False
                        Rtf19.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Bold = True
                        Rtf19.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf20.Focused Then
                    ' Rtf20 closes the tab 5 chain. If no field on the tab is focused, this
                    ' handler leaves both the button and every field unchanged.
                    If Rtf20.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Bold = False
                        Rtf20.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' Within this handler, Checked changes only inside a branch like this one,
                        ' after a focused field has been found.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Bold = True
                        Rtf20.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf21 to Rtf23.
                If Rtf21.Focused Then
                    ' Tab 6 tests Rtf21, Rtf22 and Rtf23 in that order.
                    If Rtf21.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Bold = False
                        Rtf21.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Bold = True
                        Rtf21.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf22.Focused Then
                    ' For example, with tab 6 selected, Rtf22 focused and a bold selection, Bold
                    ' reads True. The button is unchecked and Bold False is written to Rtf22.
                    If Rtf22.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Bold = False
                        Rtf22.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Bold = True
                        Rtf22.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf23.Focused Then
                    ' Rtf23 is the last field tested on tab 6.
                    If Rtf23.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Bold = False
                        Rtf23.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' If SelectedIndex is 6 and Rtf23 is not focused either, no branch runs
                        ' and no exception can occur. Only the flag reset after the Try takes
                        ' effect.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Bold = True
                        Rtf23.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 covers Rtf24 to Rtf33, the largest group. Any field on this tab that is
                ' not in the chain below is ignored by the button.
                If Rtf24.Focused Then
                    ' The tab 7 chain has ten fields and begins with Rtf24. ElseIf stops at the
                    ' first True test, so at most one field is changed per click.
                    If Rtf24.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Bold = False
                        Rtf24.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Bold = True
                        Rtf24.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf25.Focused Then
                    If Rtf25.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Bold = False
                        Rtf25.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Bold = True
                        Rtf25.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf26.Focused Then
                    ' For example, with tab 7 selected, Rtf26 focused and a plain selection, the
                    ' Rtf24 and Rtf25 tests are False and this one is True. Bold reads False, so
                    ' the button is pressed and Bold True is written.
                    If Rtf26.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Bold = False
                        Rtf26.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Bold = True
                        Rtf26.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf27.Focused Then
                    If Rtf27.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Bold = False
                        Rtf27.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Bold = True
                        Rtf27.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf28.Focused Then
                    ' This chain runs only while SelectedIndex is 7. A field listed here but
                    ' placed on another tab page would never respond to the button.
                    If Rtf28.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Bold = False
                        Rtf28.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Bold = True
                        Rtf28.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf29.Focused Then
                    ' For example, with Rtf29 focused and a bold selection, five earlier tests
                    ' fail, Bold reads True, the button is unchecked, and Bold False is written
                    ' back.
                    If Rtf29.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Bold = False
                        Rtf29.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Bold = True
                        Rtf29.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf30.Focused Then
                    ' Adding a field to tab 7 needs a new ElseIf with both branches copied and the
                    ' control name changed in each of their three uses.
                    If Rtf30.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Bold = False
                        Rtf30.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Bold = True
                        Rtf30.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf31.Focused Then
                    If Rtf31.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Bold = False
                        Rtf31.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Bold = True
                        Rtf31.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf32.Focused Then
                    If Rtf32.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Bold = False
                        Rtf32.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Bold = True
                        Rtf32.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the last field on tab 7. If no field in this chain is focused, the
                    ' click changes nothing.
                    If Rtf33.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Bold = False
                        Rtf33.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' On the tab 7 path, this is the final branch before the Try ends. The
                        ' flag is lowered right after.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Bold = True
                        Rtf33.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 8 Then
                ' Tab 8 covers Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' Tab 8 tests Rtf34 to Rtf38 in ascending order.
                    If Rtf34.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Bold = False
                        Rtf34.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Bold = True
                        Rtf34.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf35.Focused Then
                    If Rtf35.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Bold = False
                        Rtf35.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Bold = True
                        Rtf35.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf36.Focused Then
                    ' For example, with tab 8 selected, Rtf36 focused and a plain selection, the
                    ' Rtf34 and Rtf35 tests are False. Bold reads False, so the Else branch
                    ' presses the button and writes Bold True.
                    If Rtf36.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Bold = False
                        Rtf36.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Bold = True
                        Rtf36.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf37.Focused Then
                    If Rtf37.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Bold = False
                        Rtf37.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Bold = True
                        Rtf37.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf38.Focused Then
                    ' Rtf38 closes the tab 8 chain.
                    If Rtf38.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Bold = False
                        Rtf38.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' After this write, Rtf38's selection and the button both read as bold,
                        ' until the next click reverses them.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Bold = True
                        Rtf38.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 9 Then
                ' Tab 9 covers Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' Tab 9 tests Rtf39 to Rtf43 in ascending order.
                    If Rtf39.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Bold = False
                        Rtf39.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Bold = True
                        Rtf39.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf40.Focused Then
                    If Rtf40.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Bold = False
                        Rtf40.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Bold = True
                        Rtf40.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf41.Focused Then
                    ' For example, with tab 9 selected, Rtf41 focused and a bold selection, Bold
                    ' reads True. The button is unchecked and Bold False is written to Rtf41.
                    If Rtf41.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Bold = False
                        Rtf41.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Bold = True
                        Rtf41.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf42.Focused Then
                    If Rtf42.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Bold = False
                        Rtf42.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Bold = True
                        Rtf42.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf43.Focused Then
                    ' Rtf43 is the last field tested on tab 9.
                    If Rtf43.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Bold = False
                        Rtf43.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Bold = True
                        Rtf43.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 10 Then
                ' Tab 10 covers Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' Tab 10 tests Rtf44 to Rtf47 in ascending order.
                    If Rtf44.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Bold = False
                        Rtf44.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Bold = True
                        Rtf44.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf45.Focused Then
                    If Rtf45.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Bold = False
                        Rtf45.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Bold = True
                        Rtf45.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf46.Focused Then
                    ' For example, with tab 10 selected, Rtf46 focused and a plain selection,
                    ' Rtf44 and Rtf45 are passed over. Bold reads False, so the Else branch
                    ' presses the button and writes Bold True.
                    If Rtf46.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Bold = False
                        Rtf46.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Bold = True
                        Rtf46.SelectionCharStyle = style
                        style = Nothing
                    End If
                ElseIf Rtf47.Focused Then
                    ' Rtf47 closes the tab 10 chain.
                    If Rtf47.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Bold = False
                        Rtf47.SelectionCharStyle = style
                        style = Nothing
                    Else
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Bold = True
                        Rtf47.SelectionCharStyle = style
                        style = Nothing
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 has only Rtf48.
                If Rtf48.Focused Then
                    ' Tab 11 is tested last, after every other handled index. If SelectedIndex
                    ' matches none of 0 to 12, no branch runs and the click only raises and lowers
                    ' the flag.
                    If Rtf48.SelectionCharStyle.Bold = True Then
                        btnBold.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Bold = False
                        Rtf48.SelectionCharStyle = style
                        style = Nothing
                    Else
                        ' For example, with Rtf48 focused and a plain selection, Bold reads False,
                        ' so this branch presses the button and writes Bold True to Rtf48.
                        btnBold.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Bold = True
                        Rtf48.SelectionCharStyle = style
                        ' This is the end of the last branch. After it the If chain closes, the
                        ' Catch is skipped, and the flag is lowered.
                        style = Nothing
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' This runs on every path out of the Try, normal or caught, so yStopCBOs is never left
        ' True by this handler.
        yStopCBOs = False
    End Sub


End Class
