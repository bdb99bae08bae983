Imports System.Management

Partial Public Class mConcorrente
    Inherits Form

    ''' <summary>
    ''' Toggles strikethrough on the selected text of whichever listed editor has focus on the
    ''' current tab of tabConc, then sets btnStrikeThrough.Checked to the new state. The editor is
    ''' found from the tab index and then from focus. Tab 0 holds Rtf1 to Rtf4, tab 1 Rtf5 and Rtf6,
    ''' tab 2 Rtf7 to Rtf10, tab 3 Rtf11 and Rtf12, tab 4 Rtf13 to Rtf15, tab 5 Rtf16 to Rtf20, tab
    ''' 6 Rtf21 to Rtf23, tab 7 Rtf24 to Rtf33, tab 8 Rtf34 to Rtf38, tab 9 Rtf39 to Rtf43, tab 10
    ''' Rtf44 to Rtf47, tab 11 Rtf48, and tab 12 rtfDoc. Any other tab index changes nothing. So
    ''' does a tab where none of its listed editors has focus, and in that case the button's Checked
    ''' state is left as it was.
    ''' </summary>
    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
        ' yStopCBOs stays True for the whole handler and is cleared only after the Try block.
        ' Other code that reads it sees True only while this click is being handled.
        yStopCBOs = True
        ' Every exception raised while reading or writing a style is caught and dropped. Steps
        ' that ran before the exception are not undone, including the change to
        ' btnStrikeThrough.Checked. After an exception, control always goes on to the reset of
        ' yStopCBOs.
        Try
            ' The order of these tab tests has no effect because SelectedIndex holds a single
            ' value. The index numbers are tied to tab positions. If a page is moved, inserted or
            ' removed, the numbers here must be updated, or the editors on that page will be
            ' ignored or matched to the wrong tab.
            If tabConc.SelectedIndex = 12 Then
                ' Only the editor that has focus itself counts. If focus is on any other control
                ' when the button is clicked, nothing happens.
                If rtfDoc.Focused Then
                    ' The new state comes from the selection's current Strikeout value, not from
                    ' the button's previous Checked value. This means a button that is out of step
                    ' with the text is brought back in line by the click. For example, plain text
                    ' becomes struck and the button shows checked. Clicking again makes the text
                    ' plain and the button shows unchecked.
                    If rtfDoc.SelectionCharStyle.Strikeout = True Then
                        ' The selection is currently struck through, so the button shows the state
                        ' the text is about to have, which is off.
                        btnStrikeThrough.Checked = False
                        ' The style is read into a local, only Strikeout is changed, and the whole
                        ' style is assigned back. The assignment through SelectionCharStyle is
                        ' what applies the change to the selected text, so it must stay. Every
                        ' other property of the style is written back exactly as it was read.
                        Dim lStr = rtfDoc.SelectionCharStyle
                        ' lStr holds the style read on the line above. Strikeout is set to the
                        ' literal False rather than to the negation of the tested value, so this
                        ' half always writes the same result however it was reached.
                        lStr.Strikeout = False
                        ' The read above and this write both name rtfDoc. If a branch is copied
                        ' for a new editor, the test, the read and this write must all be renamed
                        ' together, or one editor's style would be copied onto another.
                        rtfDoc.SelectionCharStyle = lStr
                        ' Clearing lStr only resets the local variable. The style already assigned
                        ' to rtfDoc on the line above stays as written.
                        lStr = Nothing
                    Else
                        ' The selection is not currently struck through, so the button shows the
                        ' state the text is about to have, which is on.
                        btnStrikeThrough.Checked = True
                        ' The same read, change and write-back applies here. Only Strikeout
                        ' differs from the style that was read.
                        Dim lStr = rtfDoc.SelectionCharStyle
                        ' Worked case: a plain selection reads Strikeout as False, so control
                        ' comes here. The button was set to True just above, and True is now set
                        ' on lStr. A second click reads True and takes the other half.
                        lStr.Strikeout = True
                        ' The style goes back to the same editor it was read from, so only
                        ' rtfDoc's selected text can change on tab 12.
                        rtfDoc.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 0 Then
                ' Tab 0 has four editors, tested in the order Rtf2, Rtf3, Rtf4, then Rtf1. That
                ' order has no effect because only one control can have focus at a time. If none
                ' of the four has focus, nothing changes.
                If Rtf2.Focused Then
                    ' Rtf2's own selection decides the direction. If this read throws, the Catch
                    ' takes the exception before btnStrikeThrough.Checked is touched, so the
                    ' button keeps its old state.
                    If Rtf2.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        ' Checked was set to False on the line above. If this second read or the
                        ' write below throws, the button shows off while Rtf2's style has not been
                        ' written.
                        Dim lStr = Rtf2.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Only Rtf2 is written here. The other editors on tab 0 keep their styles
                        ' whatever this click does.
                        Rtf2.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        ' The style is fetched again here rather than reused from the test above.
                        ' Both values come from Rtf2's SelectionCharStyle.
                        Dim lStr = Rtf2.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf2.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf3.Focused Then
                    ' Reached only when tab 0 is shown and Rtf2 lacks focus. Rtf3's own selection
                    ' is read, and nothing carries over from the Rtf2 branch.
                    If Rtf3.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf3.SelectionCharStyle
                        lStr.Strikeout = False
                        ' lStr came from Rtf3 two lines up, so this assignment returns Rtf3's
                        ' style to Rtf3 with Strikeout turned off.
                        Rtf3.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' The button is set before any style work in this half, so it already
                        ' reads True if the fetch or write that follows fails.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf3.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf3.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is the third editor tested on tab 0. A True reading leads to the off
                    ' half, and a False reading leads to the Else.
                    If Rtf4.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        ' Each half declares its own lStr inside its block, so the same name in
                        ' the Else half does not clash with this one.
                        Dim lStr = Rtf4.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf4.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf4.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf4.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf1.Focused Then
                    ' If Rtf1 has focus but this style read throws, the Catch takes the exception
                    ' and neither the button nor Rtf1's text changes.
                    If Rtf1.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf1.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf1.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' A plain Rtf1 selection lands here. The button goes to True before the
                        ' style is fetched, then the fetched style gets Strikeout True and is
                        ' written to Rtf1.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf1.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf1.SelectionCharStyle = lStr
                        ' Setting lStr to Nothing affects only the local. Rtf1 keeps the style
                        ' just assigned.
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 1 Then
                ' Tab 1 covers Rtf5 and Rtf6 only. A focused editor on this page that is not in
                ' this chain is ignored.
                If Rtf5.Focused Then
                    ' With Rtf5 focused, the test reads only Rtf5's selection. Whatever Rtf6 holds
                    ' on the same tab has no bearing on the result.
                    If Rtf5.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf5.SelectionCharStyle
                        lStr.Strikeout = False
                        ' After this write, a new click on the same selection reads False and
                        ' takes the Else half, putting the strike back.
                        Rtf5.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf5.SelectionCharStyle
                        lStr.Strikeout = True
                        ' Strikeout True goes back to Rtf5 together with the rest of the fetched
                        ' style.
                        Rtf5.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf6.Focused Then
                    ' Rtf6 is reached only after Rtf5 has been found unfocused on tab 1.
                    If Rtf6.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf6.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf6.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' If Rtf6's style cannot be fetched on the next line, the button still
                        ' reads True because this assignment came first.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf6.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf6.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf7 to Rtf10. As on the other tabs, at most one branch can run
                ' because at most one editor has focus.
                If Rtf7.Focused Then
                    ' Rtf7 opens the tab 2 chain. The test and both halves below refer to Rtf7
                    ' alone.
                    If Rtf7.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf7.SelectionCharStyle
                        lStr.Strikeout = False
                        ' The assignment target and the read source are both Rtf7. Changing one
                        ' without the other would move Rtf7's style onto a different editor.
                        Rtf7.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf7.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf7.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 is tested only when tab 2 is shown and Rtf7 lacks focus.
                    If Rtf8.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf8.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf8.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' Checked is written before the read. If the read fails, the button and
                        ' Rtf8's text disagree until a later click reads the text again and sets
                        ' the button from it.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf8.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf8.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf9.Focused Then
                    ' Rtf9 is third on tab 2. A True reading sends control to the off half, and
                    ' False sends it to the Else.
                    If Rtf9.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf9.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf9.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf9.SelectionCharStyle
                        lStr.Strikeout = True
                        ' The fetched style, now with Strikeout True, goes back to Rtf9. No other
                        ' editor on tab 2 is written by this branch.
                        Rtf9.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is the final test for tab 2, reached only when Rtf7, Rtf8 and Rtf9 all
                    ' lack focus.
                    If Rtf10.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf10.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf10.SelectionCharStyle = lStr
                        ' Clearing lStr leaves Rtf10's style as it was just assigned.
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf10.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf10.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If


            ElseIf tabConc.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 and Rtf12 only.
                If Rtf11.Focused Then
                    ' On tab 3, Rtf11's current Strikeout alone picks which half runs.
                    If Rtf11.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf11.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Example: a struck Rtf11 selection reads True, the button goes to False,
                        ' Strikeout False is written here, and the next click on it takes the Else
                        ' half.
                        Rtf11.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf11.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf11.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf12.Focused Then
                    ' Rtf12 is reached when tab 3 is shown and Rtf11 lacks focus.
                    If Rtf12.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf12.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf12.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' The button turns on before Rtf12's style is fetched. An exception in
                        ' that fetch leaves the button on with nothing written to Rtf12.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf12.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf12.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf13 to Rtf15.
                If Rtf13.Focused Then
                    ' Rtf13 starts the tab 4 chain of three editors.
                    If Rtf13.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf13.SelectionCharStyle
                        ' The value set here is fixed rather than computed, so running this half
                        ' on an already plain selection would still write False.
                        lStr.Strikeout = False
                        Rtf13.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf13.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf13.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf14.Focused Then
                    ' Rtf14 is second on tab 4 and is tested only if Rtf13 lacks focus.
                    If Rtf14.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf14.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf14.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf14.SelectionCharStyle
                        ' Worked case: Rtf14's selection reads False, the button is set True, this
                        ' line sets lStr's Strikeout to True, and the next line stores it in
                        ' Rtf14.
                        lStr.Strikeout = True
                        Rtf14.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If


                ElseIf Rtf15.Focused Then
                    ' Rtf15 is the last test on tab 4. If it also lacks focus, the outer If on
                    ' SelectedIndex ends here.
                    If Rtf15.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf15.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf15.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf15.SelectionCharStyle
                        lStr.Strikeout = True
                        ' In this half, this write is the only step that touches Rtf15. The steps
                        ' before it change the button or the local.
                        Rtf15.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If


            ElseIf tabConc.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' Tab 5 has five editors, and Rtf16 is tested first.
                    If Rtf16.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf16.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Both the read two lines up and this write use Rtf16, so the style that
                        ' was read is the style that comes back.
                        Rtf16.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf16.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf16.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf17.Focused Then
                    ' Rtf17 is tested only when tab 5 is shown and Rtf16 lacks focus.
                    If Rtf17.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf17.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf17.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' Checked becomes True here before Rtf17's style is read. A failure in the
                        ' read leaves this new button state in place.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf17.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf17.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf18.Focused Then
                    ' Rtf18 is the middle editor of tab 5. Its own Strikeout reading picks the
                    ' half.
                    If Rtf18.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf18.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf18.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf18.SelectionCharStyle
                        ' Strikeout is turned on in lStr, and the next line hands lStr back to
                        ' Rtf18.
                        lStr.Strikeout = True
                        Rtf18.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf19.Focused Then
                    ' Rtf19 is fourth on tab 5 and is reached only after Rtf16 to Rtf18 are found
                    ' unfocused.
                    If Rtf19.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf19.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Example: Rtf19's selection reads True, the button was set False, and
                        ' this write clears the strike.
                        Rtf19.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf19.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf19.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf20.Focused Then
                    ' Rtf20 closes tab 5. With no tab 5 editor focused, neither half runs and the
                    ' button is untouched.
                    If Rtf20.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf20.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf20.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf20.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf20.SelectionCharStyle = lStr
                        ' Clearing the local does not touch Rtf20. The style written on the line
                        ' above remains.
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf21 to Rtf23.
                If Rtf21.Focused Then
                    ' Rtf21 opens tab 6, which has three editors.
                    If Rtf21.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf21.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Rtf21 gets back its own style with Strikeout off.
                        Rtf21.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf21.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf21.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 is tested only on tab 6 when Rtf21 lacks focus.
                    If Rtf22.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf22.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf22.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' If this assignment succeeds but the read below throws, the button shows
                        ' on while Rtf22's text has not been written.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf22.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf22.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf23.Focused Then
                    ' Rtf23 is last on tab 6 and follows the same read, change and write pattern
                    ' as its neighbours.
                    If Rtf23.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf23.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf23.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf23.SelectionCharStyle
                        lStr.Strikeout = True
                        ' The write names Rtf23, matching the read on the line two above.
                        Rtf23.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 has the longest chain, Rtf24 to Rtf33, ten editors in all. An editor added
                ' to this page needs its own branch here before the button will act on it.
                If Rtf24.Focused Then
                    ' Rtf24 is the first of ten tests on tab 7. Each later editor is tested only
                    ' if every earlier one lacks focus.
                    If Rtf24.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf24.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Only Rtf24 receives the change, not the other nine editors on tab 7.
                        Rtf24.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf24.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf24.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 is second on tab 7. Its Strikeout is read fresh on each click, so
                    ' repeated clicks alternate the strike.
                    If Rtf25.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf25.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf25.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf25.SelectionCharStyle
                        ' lStr here came from Rtf25 on the line above, with Strikeout now True.
                        lStr.Strikeout = True
                        Rtf25.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                ElseIf Rtf26.Focused Then
                    ' Rtf26 is third on tab 7.
                    If Rtf26.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf26.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf26.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' Setting the button first means it reads True even if Rtf26's style
                        ' cannot be fetched.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf26.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf26.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf27.Focused Then
                    ' Rtf27 is fourth on tab 7. A True reading clears the strike, and a False
                    ' reading sets it.
                    If Rtf27.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf27.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Write-back goes to Rtf27, the editor that supplied lStr.
                        Rtf27.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf27.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf27.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf28.Focused Then
                    ' Rtf28 is fifth on tab 7.
                    If Rtf28.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf28.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf28.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf28.SelectionCharStyle
                        ' Worked case: Rtf28 reads False, the button goes True, and this line sets
                        ' True before the style is returned to Rtf28.
                        lStr.Strikeout = True
                        Rtf28.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf29.Focused Then
                    ' Rtf29 is sixth on tab 7.
                    If Rtf29.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf29.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Rtf29 receives its style back with Strikeout cleared.
                        Rtf29.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf29.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf29.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf30.Focused Then
                    ' Rtf30 is seventh on tab 7.
                    If Rtf30.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf30.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf30.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        ' If the read below throws, the exception is dropped and Rtf30 keeps its
                        ' old style while the button shows on.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf30.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf30.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf31.Focused Then
                    ' Rtf31 is eighth on tab 7.
                    If Rtf31.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf31.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf31.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf31.SelectionCharStyle
                        ' Strikeout True is set on the style just fetched from Rtf31.
                        lStr.Strikeout = True
                        Rtf31.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf32.Focused Then
                    ' Rtf32 is ninth on tab 7.
                    If Rtf32.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf32.SelectionCharStyle
                        lStr.Strikeout = False
                        ' The assignment returns Rtf32's own style with Strikeout off.
                        Rtf32.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf32.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf32.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the tenth and last test on tab 7.
                    If Rtf33.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf33.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf33.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf33.SelectionCharStyle
                        lStr.Strikeout = True
                        ' Rtf33 receives the style with Strikeout on. No other tab 7 editor is
                        ' written.
                        Rtf33.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                End If

            ElseIf tabConc.SelectedIndex = 8 Then
                ' Tab 8 covers Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' Rtf34 opens tab 8, which has five editors.
                    If Rtf34.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf34.SelectionCharStyle
                        lStr.Strikeout = False
                        ' Rtf34's style comes back to Rtf34 with only Strikeout changed to False.
                        Rtf34.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf34.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf34.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf35.Focused Then
                    ' Rtf35 is reached on tab 8 when Rtf34 lacks focus.
                    If Rtf35.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf35.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf35.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf35.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf35.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf36.Focused Then
                    ' Rtf36 is third on tab 8.
                    If Rtf36.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf36.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf36.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf36.SelectionCharStyle
                        ' Worked case: Rtf36 reads False, so this half sets True and the next line
                        ' applies it to Rtf36.
                        lStr.Strikeout = True
                        Rtf36.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If


                ElseIf Rtf37.Focused Then
                    ' Rtf37 is fourth on tab 8.
                    If Rtf37.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf37.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf37.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf37.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf37.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf38.Focused Then
                    ' Rtf38 is last on tab 8.
                    If Rtf38.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf38.SelectionCharStyle
                        ' Rtf38 gets back its own style with Strikeout cleared.
                        lStr.Strikeout = False
                        Rtf38.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf38.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf38.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 9 Then
                ' Tab 9 covers Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' Rtf39 opens tab 9, which has five editors.
                    If Rtf39.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf39.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf39.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        ' Checked turns True before Rtf39's style is fetched, so a failing fetch
                        ' leaves the new button state behind.
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf39.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf39.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf40.Focused Then
                    ' Rtf40 is second on tab 9.
                    If Rtf40.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf40.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf40.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf40.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf40.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf41.Focused Then
                    ' Rtf41 is third on tab 9.
                    If Rtf41.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf41.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf41.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf41.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf41.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf42.Focused Then
                    ' Rtf42 is fourth on tab 9.
                    If Rtf42.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf42.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf42.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf42.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf42.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf43.Focused Then
                    ' Rtf43 closes tab 9.
                    If Rtf43.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf43.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf43.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf43.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf43.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                End If

            ElseIf tabConc.SelectedIndex = 10 Then
                ' Tab 10 covers Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' Rtf44 opens tab 10, which has four editors.
                    If Rtf44.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf44.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf44.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf44.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf44.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf45.Focused Then
                    ' Rtf45 is second on tab 10.
                    If Rtf45.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf45.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf45.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf45.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf45.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If


                ElseIf Rtf46.Focused Then
                    ' Rtf46 is third on tab 10.
                    If Rtf46.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf46.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf46.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf46.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf46.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If

                ElseIf Rtf47.Focused Then
                    ' Rtf47 is the last editor on tab 10.
                    If Rtf47.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf47.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf47.SelectionCharStyle = lStr
                        lStr = Nothing

                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf47.SelectionCharStyle
                        lStr.Strikeout = True
                        Rtf47.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If


            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 has a single editor, Rtf48. With any other control focused on this tab,
                ' the click does nothing.
                If Rtf48.Focused Then
                    ' Rtf48 is the only editor tested on tab 11, so this If alone decides whether
                    ' the click has any effect there.
                    If Rtf48.SelectionCharStyle.Strikeout = True Then
                        btnStrikeThrough.Checked = False
                        Dim lStr = Rtf48.SelectionCharStyle
                        lStr.Strikeout = False
                        Rtf48.SelectionCharStyle = lStr
                        lStr = Nothing
                    Else
                        btnStrikeThrough.Checked = True
                        Dim lStr = Rtf48.SelectionCharStyle
                        lStr.Strikeout = True
                        ' Rtf48 receives the style with Strikeout on, and the button already shows
                        ' True.
                        Rtf48.SelectionCharStyle = lStr
                        lStr = Nothing
                    End If
                End If

            End If

        Catch ex As Exception
        End Try
        ' The Catch above takes every Exception, so this line is reached after both a normal run
        ' and a failed run. yStopCBOs is therefore cleared again once the click has been handled.
        yStopCBOs = False
    End Sub

End Class
