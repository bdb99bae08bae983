Imports System.ComponentModel
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "| Rich Text Editor |"
    ''' <summary>
    ''' Toggles bold on the selection of the note box that has focus on the current tab, and sets
    ''' btnBold.Checked to match the new state. Nothing changes if the selected tab index is outside
    ''' 0 to 8, or if none of that tab's boxes has focus. In that case the button keeps its previous
    ''' check.
    ''' </summary>
    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
        ' Held True for the whole handler, including every style write, and cleared only at the
        ' end.
        yStopCBOs = True

        ' Any exception from reading or writing a style is caught and dropped. The click therefore
        ' never ends with an error, and the reset of yStopCBOs after the Try block still runs.
        Try
            ' Index 8 is tested first and is served only by rtfDoc. Every other index falls
            ' through to the per-tab chain below.
            If tabCliente.SelectedIndex = 8 Then
                ' Relies on the note box keeping focus while the toolbar button is clicked. If the
                ' box had lost focus, the click would do nothing.
                If rtfDoc.Focused Then
                    ' The new state is the inverse of what the selection reports. A Bold of True
                    ' is made plain, and any other reading is made bold. Example: with plain text
                    ' selected, one press makes it bold and checks the button, and a second press
                    ' reverts both.
                    If rtfDoc.SelectionCharStyle.Bold = True Then
                        ' The button is set before the style is written. If the write throws, the
                        ' exception is dropped and the check already shows the new state.
                        btnBold.Checked = False
                        ' The whole style is read, only Bold is changed, and the style is assigned
                        ' back, so its other attributes are written back as they were read. The
                        ' change reaches the box only through that assignment.
                        Dim sCharStyle = rtfDoc.SelectionCharStyle
                        ' The value written is fixed by the branch and is not computed from the
                        ' read. The test above has already decided it, so this branch always
                        ' writes False and the Else branch always writes True.
                        sCharStyle.Bold = False
                        ' Until this assignment runs, rtfDoc still shows bold while btnBold
                        ' already reads unchecked. Any code run synchronously by the Checked
                        ' change sees that mismatch.
                        rtfDoc.SelectionCharStyle = sCharStyle
                        ' Clearing the local does not undo anything, because the style was applied
                        ' on the line above.
                        sCharStyle = Nothing
                    Else
                        ' Reached whenever the read above is not True. The check is turned on
                        ' first, so anything run synchronously by that change, or by the style
                        ' write below, still sees yStopCBOs as True.
                        btnBold.Checked = True
                        ' Same read, change and assign-back order as the branch above, with Bold
                        ' set to True.
                        Dim sCharStyle = rtfDoc.SelectionCharStyle
                        sCharStyle.Bold = True
                        rtfDoc.SelectionCharStyle = sCharStyle
                        ' Each branch declares its own sCharStyle inside its If or Else block.
                        ' Moving one declaration up to the start of the handler would turn every
                        ' nested Dim of that name into a compile error, because a Visual Basic
                        ' local may not hide one in an enclosing block.
                        sCharStyle = Nothing
                    End If
                End If
            Else
                ' Each tab index owns a fixed set of boxes. A box added to a tab needs a branch
                ' under that tab's index here, or the button ignores it.
                If tabCliente.SelectedIndex = 0 Then
                    ' Tab 0 holds Rtf1 and Rtf2. Only the first focused box in an ElseIf chain is
                    ' handled. Since only one control can hold focus at a time, the order of the
                    ' tests does not change the outcome.
                    If Rtf1.Focused Then
                        ' Trace: tab 0 selected, Rtf1 focused, selection bold. Index 0 fails the
                        ' test for 8 and matches the test for 0. Rtf1.Focused is True and Bold
                        ' reads True, so this branch unchecks the button and makes the selection
                        ' plain, and Rtf2 is never tested.
                        If Rtf1.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            ' The style is read again here instead of reusing the read made by the
                            ' test. Both reads see the same selection, because nothing between
                            ' them writes to Rtf1.
                            Dim sCharStyle = Rtf1.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf1.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            ' With a selection in Rtf1 that did not read bold, the button is
                            ' checked before bold is written. A second press on the same selection
                            ' then takes the branch above and undoes this one.
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf1.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf1.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf2.Focused Then
                        ' Reached only when Rtf1 lacks focus. If Rtf2 keeps focus while code
                        ' switches the tab to another index, that index's chain never tests Rtf2,
                        ' and the press changes nothing.
                        If Rtf2.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf2.SelectionCharStyle
                            sCharStyle.Bold = False
                            ' This assignment is the only step here that alters the formatting in
                            ' Rtf2. The lines before it touch just the button and the local copy.
                            Rtf2.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf2.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf2.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 1 Then
                    ' Tab 1 holds six boxes, Rtf3 to Rtf8.
                    If Rtf3.Focused Then
                        ' First of six focus tests on tab 1. A focused Rtf8 is found only after
                        ' Rtf3 to Rtf7 each report no focus, and a press with focus elsewhere on
                        ' the tab reads all six and stops.
                        If Rtf3.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf3.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf3.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            ' The check records what this press applied, not a fresh read of Rtf3
                            ' afterwards. If the box ignored the write without throwing, the
                            ' button would still show bold.
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf3.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf3.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf4.Focused Then
                        ' Trace: tab 1, Rtf4 focused, Bold reads False. Index 1 passes,
                        ' Rtf3.Focused is False and Rtf4.Focused is True, so the Else branch
                        ' checks the button and writes Bold True to Rtf4.
                        If Rtf4.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf4.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf4.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf4.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf4.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf5.Focused Then
                        ' If Rtf5 were moved to another tab, this branch would stop serving it,
                        ' because the index selected while Rtf5 has focus would then no longer be
                        ' 1.
                        If Rtf5.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf5.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf5.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf5.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf5.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf6.Focused Then
                        ' Trace of a failing write: tab 1, Rtf6 focused, plain selection. The Else
                        ' branch checks the button. If the assignment to Rtf6.SelectionCharStyle
                        ' throws, the Catch drops it, the text stays plain while the button shows
                        ' bold, and the flag is still cleared after the Try.
                        If Rtf6.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf6.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf6.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf6.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf6.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf7.Focused Then
                        ' Focus is tested afresh on every press, and the handler keeps no record
                        ' of the box it changed last. A press after clicking into Rtf7 therefore
                        ' acts on Rtf7, even if the previous press changed Rtf3.
                        If Rtf7.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf7.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf7.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf7.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf7.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf8.Focused Then
                        ' Last test on tab 1. If Rtf8 is not focused either, the chain ends
                        ' without an Else, so the press neither changes text nor touches btnBold.
                        If Rtf8.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf8.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf8.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf8.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf8.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 2 Then
                    ' Tab 2 holds Rtf9 and Rtf10.
                    If Rtf9.Focused Then
                        ' Trace: tab 2, Rtf9 focused, selection already bold. Index 2 passes,
                        ' Rtf9.Focused is True and Bold reads True, so the button is unchecked and
                        ' the bold removed. Rtf10 is not consulted.
                        If Rtf9.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf9.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf9.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf9.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf9.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf10.Focused Then
                        ' Reached only after Rtf9 reports no focus. With neither of the tab's two
                        ' boxes focused, the index 2 block ends, control goes to the end of the
                        ' Try, and the button keeps its check.
                        If Rtf10.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf10.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf10.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf10.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf10.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 3 Then
                    ' Tab 3 holds Rtf11 to Rtf16.
                    If Rtf11.Focused Then
                        ' Index 3 is reached only after SelectedIndex has been compared with 8, 0,
                        ' 1 and 2. On tab 3 the property is therefore read five times before any
                        ' box is tested.
                        If Rtf11.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf11.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf11.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf11.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf11.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf12.Focused Then
                        ' Trace: tab 3, Rtf12 focused, plain selection. Rtf11 fails its focus test
                        ' and Rtf12 passes. Bold does not read True, so the Else branch checks the
                        ' button and writes Bold True to Rtf12.
                        If Rtf12.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf12.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf12.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf12.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf12.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf13.Focused Then
                        ' The button is set only when pressed. Moving focus from Rtf13 to another
                        ' box does not refresh it here, so the next press decides the check from
                        ' the newly focused box's own selection.
                        If Rtf13.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf13.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf13.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf13.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf13.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf14.Focused Then
                        ' Fourth in the tab 3 chain, so Rtf14 is served only after Rtf11, Rtf12
                        ' and Rtf13 each read Focused as False.
                        If Rtf14.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf14.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf14.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf14.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf14.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf15.Focused Then
                        ' Trace: tab 3, Rtf15 focused, bold selection. Rtf11 to Rtf14 fail their
                        ' focus tests and Rtf15 passes. Bold reads True, so the button is
                        ' unchecked and Bold False is written to Rtf15.
                        If Rtf15.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf15.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf15.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf15.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf15.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf16.Focused Then
                        ' Last of the six tab 3 boxes. If Rtf16 is not focused either, the index 3
                        ' block ends with no change, and no later index is compared because the
                        ' ElseIf chain has already matched 3.
                        If Rtf16.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf16.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf16.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf16.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf16.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 4 Then
                    ' Tab 4 holds Rtf17 to Rtf22.
                    If Rtf17.Focused Then
                        ' Tab 4 repeats the six-box pattern with its own boxes. Across the whole
                        ' handler no box name appears under two indexes, so each box answers under
                        ' exactly one tab.
                        If Rtf17.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf17.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf17.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf17.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf17.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf18.Focused Then
                        ' Trace: tab 4, Rtf18 focused, plain selection. Rtf17 fails and Rtf18
                        ' passes. Bold does not read True, so the Else branch checks the button
                        ' and writes Bold True to Rtf18.
                        If Rtf18.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf18.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf18.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf18.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf18.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf19.Focused Then
                        ' If reading Rtf19.SelectionCharStyle throws in this test, the Catch takes
                        ' over before btnBold is touched. The button keeps its earlier check and
                        ' no style is written.
                        If Rtf19.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf19.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf19.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf19.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf19.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf20.Focused Then
                        ' Unlike a failure in the test read, an exception from the second read in
                        ' either branch below comes after btnBold has changed. In that case the
                        ' check flips while Rtf20 keeps its format.
                        If Rtf20.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf20.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf20.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf20.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf20.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf21.Focused Then
                        ' Trace: tab 4, Rtf21 focused, bold selection. Rtf17 to Rtf20 fail their
                        ' focus tests and Rtf21 passes. Bold reads True, so the button is
                        ' unchecked and Bold False is written to Rtf21.
                        If Rtf21.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf21.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf21.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf21.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf21.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf22.Focused Then
                        ' Last of the tab 4 boxes. With Rtf22 unfocused too, the press leaves both
                        ' text and button as they were.
                        If Rtf22.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf22.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf22.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf22.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf22.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 5 Then
                    ' Tab 5 holds seven boxes, Rtf23 to Rtf29.
                    If Rtf23.Focused Then
                        ' Tab 5 holds one box more than tabs 1, 3, 4 and 7. A press with focus
                        ' outside its boxes therefore reads Focused seven times before the block
                        ' ends.
                        If Rtf23.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf23.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf23.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf23.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf23.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf24.Focused Then
                        ' Trace: tab 5, Rtf24 focused, plain selection. Rtf23 fails and Rtf24
                        ' passes. Bold does not read True, so the button is checked and Bold True
                        ' is written to Rtf24.
                        If Rtf24.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf24.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf24.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf24.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf24.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf25.Focused Then
                        ' Rtf25 is the third of seven tab 5 boxes. Rtf23 and Rtf24 must read
                        ' Focused as False first, and once Rtf25 passes, Rtf26 to Rtf29 are
                        ' skipped.
                        If Rtf25.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf25.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf25.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf25.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf25.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf26.Focused Then
                        ' Two presses with Rtf26 focused on the same selection return it to where
                        ' it started, plain to bold to plain or bold to plain to bold. The button
                        ' follows each step.
                        If Rtf26.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf26.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf26.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf26.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf26.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf27.Focused Then
                        ' Trace: tab 5, Rtf27 focused, bold selection. Rtf23 to Rtf26 fail their
                        ' focus tests and Rtf27 passes. Bold reads True, so the button is
                        ' unchecked and Bold False is written to Rtf27.
                        If Rtf27.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf27.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf27.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf27.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf27.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf28.Focused Then
                        ' Every box branch, this one included, writes to the same btnBold. Its
                        ' check shows the result of the last press on whichever box was served,
                        ' not a state kept per box or per tab.
                        If Rtf28.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf28.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf28.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf28.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf28.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf29.Focused Then
                        ' Last of the seven tab 5 boxes. Without focus here, the press changes
                        ' nothing.
                        If Rtf29.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf29.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf29.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf29.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf29.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 6 Then
                    ' Tab 6 holds seven boxes, Rtf30 to Rtf36.
                    If Rtf30.Focused Then
                        ' Tab 6 also holds seven boxes. Rtf30 is tested only after SelectedIndex
                        ' has been compared with 8 and with 0 to 6.
                        If Rtf30.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf30.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf30.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf30.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf30.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf31.Focused Then
                        ' Trace: tab 6, Rtf31 focused, plain selection. Rtf30 fails and Rtf31
                        ' passes. Bold does not read True, so the button is checked and Bold True
                        ' is written to Rtf31.
                        If Rtf31.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf31.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf31.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf31.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf31.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf32.Focused Then
                        ' Like every sCharStyle in this handler, the local in each branch below
                        ' lives only inside its If or Else block and ends with it, whatever value
                        ' it was last given.
                        If Rtf32.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf32.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf32.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf32.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf32.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf33.Focused Then
                        ' Trace: tab 6, Rtf33 focused, bold selection. Rtf30 to Rtf32 fail their
                        ' focus tests and Rtf33 passes. Bold reads True, so the button is
                        ' unchecked and Bold False is written to Rtf33.
                        If Rtf33.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf33.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf33.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf33.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf33.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf34.Focused Then
                        ' Only Rtf34's own style is read and written in this branch. The other tab
                        ' 6 boxes are not touched, whatever their formatting.
                        If Rtf34.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf34.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf34.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf34.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf34.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf35.Focused Then
                        ' Trace: tab 6, Rtf35 focused, plain selection. Rtf30 to Rtf34 fail and
                        ' Rtf35 passes. Bold does not read True, so the button is checked and Bold
                        ' True is written to Rtf35.
                        If Rtf35.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf35.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf35.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf35.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf35.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf36.Focused Then
                        ' Last of the tab 6 boxes. If Rtf36 lacks focus too, the press ends with
                        ' text and button unchanged.
                        If Rtf36.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf36.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf36.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf36.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf36.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                ElseIf tabCliente.SelectedIndex = 7 Then
                    ' Tab 7 holds Rtf37 to Rtf42. Index 8 is handled by rtfDoc at the top, so no
                    ' index above 7 reaches this chain.
                    If Rtf37.Focused Then
                        ' Reached only when SelectedIndex equals 7, after nine comparisons of the
                        ' property in all: 8 first, then 0 up to 7.
                        If Rtf37.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf37.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf37.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf37.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf37.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf38.Focused Then
                        ' Trace: tab 7, Rtf38 focused, bold selection. Rtf37 fails and Rtf38
                        ' passes. Bold reads True, so the button is unchecked and Bold False is
                        ' written to Rtf38.
                        If Rtf38.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf38.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf38.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf38.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf38.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf39.Focused Then
                        ' rtfDoc is never tested under index 7. Even if it had focus while tab 7
                        ' is selected, this chain would ignore it and look only at Rtf37 to Rtf42.
                        If Rtf39.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf39.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf39.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf39.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf39.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf40.Focused Then
                        ' Trace: tab 7, Rtf40 focused, plain selection. Rtf37 to Rtf39 fail their
                        ' focus tests and Rtf40 passes. Bold does not read True, so the button is
                        ' checked and Bold True is written to Rtf40.
                        If Rtf40.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf40.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf40.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf40.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf40.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf41.Focused Then
                        ' Rtf41 is fifth on tab 7. It is served only after Rtf37 to Rtf40 each
                        ' read Focused as False, and Rtf42 is then skipped.
                        If Rtf41.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf41.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf41.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf41.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf41.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    ElseIf Rtf42.Focused Then
                        ' Final focus test in the handler. Whether it passes or fails, control
                        ' next leaves the Try and reaches the reset of yStopCBOs.
                        If Rtf42.SelectionCharStyle.Bold = True Then
                            btnBold.Checked = False
                            Dim sCharStyle = Rtf42.SelectionCharStyle
                            sCharStyle.Bold = False
                            Rtf42.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        Else
                            btnBold.Checked = True
                            Dim sCharStyle = Rtf42.SelectionCharStyle
                            sCharStyle.Bold = True
                            Rtf42.SelectionCharStyle = sCharStyle
                            sCharStyle = Nothing
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
        ' Placed after the Try/Catch, so the reset runs both on a normal exit and after a
        ' swallowed exception. An Exit Sub or Return added inside the Try would skip it and leave
        ' the flag True.
        yStopCBOs = False
    End Sub
#End Region
End Class
