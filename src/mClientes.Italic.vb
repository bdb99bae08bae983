Imports caSharp
Imports App = caBasic.App
Imports caSharp.Validate
Imports caSharp.Search

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles italic on the selection of whichever rich-text box on the visible tab has focus, and
    ''' sets the button's checked state to match. Any exception is swallowed, and the method always
    ''' clears yStopCBOs before it returns.
    ''' </summary>
    Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles btnItalic.Click
        ' The flag is raised before any style is touched, so other code that reads yStopCBOs can
        ' tell that the change comes from this handler. It must stay paired with the reset after
        ' the Try block.
        yStopCBOs = True
        ' Everything that reads or writes a box sits inside this Try. An exception from any branch
        ' skips the rest of that branch and lands in the empty Catch below, with no message and no
        ' retry.
        Try
            ' Tab indexes map to fixed groups of boxes: 8 is rtfDoc, 0 is Rtf1 to Rtf2, 1 is Rtf3
            ' to Rtf8, 2 is Rtf9 to Rtf10, 3 is Rtf11 to Rtf16, 4 is Rtf17 to Rtf22, 5 is Rtf23 to
            ' Rtf29, 6 is Rtf30 to Rtf36 and 7 is Rtf37 to Rtf42. If tabs are reordered or
            ' inserted, these indexes shift and the click reaches the wrong group. An index
            ' outside 0 to 8, including -1 when no tab is selected, matches no branch and the
            ' click does nothing.
            If tabCliente.SelectedIndex = 8 Then
                ' Focused is read when the button is clicked, so this works only if the text box
                ' still holds focus at that moment. If no box in the group has focus, nothing is
                ' changed and btnItalic.Checked keeps its old value.
                If rtfDoc.Focused Then
                    ' The new state is the opposite of the selection's current italic, so two
                    ' clicks return the text to how it started. Checked is set to the value being
                    ' applied, which keeps the button in step with the text.
                    If rtfDoc.SelectionCharStyle.Italic = True Then
                        ' The button is unchecked because the selection is about to lose italic.
                        btnItalic.Checked = False
                        ' yFont is read from the current selection just before the write. The
                        ' other character settings it carries are therefore written back along
                        ' with the new italic value.
                        Dim yFont = rtfDoc.SelectionCharStyle
                        ' Traced for a selection that reads Italic True: Checked becomes False,
                        ' yFont is taken with Italic True and set to False here, then assigned
                        ' back. The next click on the same text then reads False and takes the
                        ' Else branch.
                        yFont.Italic = False
                        ' The change takes effect only when the style is assigned back through
                        ' SelectionCharStyle. This code does not rely on editing yFont alone.
                        rtfDoc.SelectionCharStyle = yFont
                    Else
                        ' The button is checked because the selection is about to gain italic.
                        btnItalic.Checked = True
                        ' The Else branch runs whenever the read gives False, since comparing a
                        ' Boolean with True is the same as testing it directly. This yFont is
                        ' declared inside the Else block, so it does not clash with the one in the
                        ' If block above.
                        Dim yFont = rtfDoc.SelectionCharStyle
                        ' Only the Italic member is changed. Every other setting read from the
                        ' selection on the previous line goes back with the value it already had.
                        yFont.Italic = True
                        ' The write goes to rtfDoc, the same box whose focus and style were
                        ' tested, so the whole branch acts on one control.
                        rtfDoc.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Tab 0 holds Rtf1 and Rtf2. From here on, each box repeats the same pattern as
                ' rtfDoc: read the style, flip Italic, write it back. A change to the toggle logic
                ' has to be made in every branch.
                If Rtf1.Focused Then
                    ' Rtf1 is tested before Rtf2, so the order of this chain decides which box is
                    ' acted on. Only one control holds focus at a time, so at most one box per
                    ' click is changed.
                    If Rtf1.SelectionCharStyle.Italic = True Then
                        ' Checked is assigned before the style is read or written. If either step
                        ' throws, the button already shows the new state while the text keeps the
                        ' old one until the next click.
                        btnItalic.Checked = False
                        ' The style is read again here rather than reusing the value from the If
                        ' test, so the edit starts from Rtf1's current selection.
                        Dim yFont = Rtf1.SelectionCharStyle
                        yFont.Italic = False
                        ' Each block names its box three times: in the test, the read and the
                        ' write. Copying a block for a new box needs all three changed, or one
                        ' box's style ends up written into another.
                        Rtf1.SelectionCharStyle = yFont
                    Else
                        ' Reached when Rtf1's selection does not read as italic, so the button is
                        ' turned on to match the text about to change.
                        btnItalic.Checked = True
                        Dim yFont = Rtf1.SelectionCharStyle
                        ' Italic is set to True, and the other style settings read on the line
                        ' above are kept.
                        yFont.Italic = True
                        ' After this write, a second click on the same selection reads True and
                        ' takes the branch above, which removes italic again.
                        Rtf1.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf2.Focused Then
                    ' Rtf2 is the last box on tab 0. When neither Rtf1 nor Rtf2 has focus, the
                    ' click leaves this branch with no change.
                    If Rtf2.SelectionCharStyle.Italic = True Then
                        ' The same ordering as the boxes above applies here: the button changes
                        ' first and the text second.
                        btnItalic.Checked = False
                        Dim yFont = Rtf2.SelectionCharStyle
                        yFont.Italic = False
                        ' Rtf2 is both read and written in this block, so styles never pass
                        ' between the two boxes on this tab.
                        Rtf2.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        ' A fresh read of Rtf2's style is taken in this Else block, because the
                        ' yFont declared above is out of scope here.
                        Dim yFont = Rtf2.SelectionCharStyle
                        yFont.Italic = True
                        ' This write-back makes the Rtf2 selection italic.
                        Rtf2.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 holds Rtf3 through Rtf8. A box moved to another tab must also be moved
                ' into that tab's branch, or the button will ignore it.
                If Rtf3.Focused Then
                    ' This is the first of six boxes on tab 1. The chain tests Rtf3 to Rtf8 in
                    ' numeric order and stops at the first one with focus.
                    If Rtf3.SelectionCharStyle.Italic = True Then
                        ' The button is unchecked for Rtf3's italic selection before its style is
                        ' edited.
                        btnItalic.Checked = False
                        Dim yFont = Rtf3.SelectionCharStyle
                        yFont.Italic = False
                        ' Italic is removed from the Rtf3 selection only once the edited style is
                        ' assigned back.
                        Rtf3.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf3.SelectionCharStyle
                        yFont.Italic = True
                        ' This write gives the Rtf3 selection italic.
                        Rtf3.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is tested only when Rtf3 does not have focus.
                    If Rtf4.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf4.SelectionCharStyle
                        yFont.Italic = False
                        ' The write-back for Rtf4 clears italic, and the other character settings
                        ' carried by yFont stay as they were read.
                        Rtf4.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf4.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf4's selection.
                        Rtf4.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf5.Focused Then
                    ' Rtf5 sits in the middle of tab 1's six boxes, and this test runs only when
                    ' Rtf3 and Rtf4 lack focus.
                    If Rtf5.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf5.SelectionCharStyle
                        yFont.Italic = False
                        ' This is the write-back for Rtf5 when italic is being removed.
                        Rtf5.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf5.SelectionCharStyle
                        yFont.Italic = True
                        ' This is the write-back for Rtf5 when italic is being added.
                        Rtf5.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf6.Focused Then
                    ' Rtf6 follows the same read, edit and write steps as every other box.
                    If Rtf6.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf6.SelectionCharStyle
                        yFont.Italic = False
                        Rtf6.SelectionCharStyle = yFont
                    Else
                        ' The button is turned on because Rtf6's selection is about to become
                        ' italic.
                        btnItalic.Checked = True
                        Dim yFont = Rtf6.SelectionCharStyle
                        yFont.Italic = True
                        Rtf6.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf7.Focused Then
                    ' Rtf7 is the fifth box tested on tab 1.
                    If Rtf7.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf7.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf7's selection.
                        Rtf7.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf7.SelectionCharStyle
                        yFont.Italic = True
                        Rtf7.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 closes tab 1. If none of Rtf3 to Rtf8 has focus, the tab 1 branch ends
                    ' with no change and the button keeps its state.
                    If Rtf8.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf8.SelectionCharStyle
                        yFont.Italic = False
                        Rtf8.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf8.SelectionCharStyle
                        yFont.Italic = True
                        ' This is the last write for tab 1, and it sets italic on Rtf8.
                        Rtf8.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 holds only Rtf9 and Rtf10.
                If Rtf9.Focused Then
                    ' Rtf9 is the first of the two boxes on tab 2 and is tested before Rtf10.
                    If Rtf9.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf9.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf9's selection.
                        Rtf9.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf9.SelectionCharStyle
                        yFont.Italic = True
                        Rtf9.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is checked only after Rtf9 fails the focus test.
                    If Rtf10.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf10.SelectionCharStyle
                        yFont.Italic = False
                        Rtf10.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf10.SelectionCharStyle
                        yFont.Italic = True
                        ' This write adds italic to Rtf10's selection. The button was already
                        ' checked two lines earlier, before the read.
                        Rtf10.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 holds Rtf11 through Rtf16.
                If Rtf11.Focused Then
                    ' Tab 3's chain starts with Rtf11 and runs through Rtf16 in numeric order.
                    If Rtf11.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf11.SelectionCharStyle
                        yFont.Italic = False
                        ' This is the write-back for Rtf11 that removes italic.
                        Rtf11.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf11.SelectionCharStyle
                        yFont.Italic = True
                        Rtf11.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf12.Focused Then
                    ' Rtf12 is the second box tested on tab 3.
                    If Rtf12.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf12.SelectionCharStyle
                        yFont.Italic = False
                        Rtf12.SelectionCharStyle = yFont
                    Else
                        ' The button is checked before Rtf12's style is read, so the two stay in
                        ' step only if both the read and the write succeed.
                        btnItalic.Checked = True
                        Dim yFont = Rtf12.SelectionCharStyle
                        yFont.Italic = True
                        Rtf12.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf13.Focused Then
                    ' Rtf13 is reached only when Rtf11 and Rtf12 lack focus.
                    If Rtf13.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf13.SelectionCharStyle
                        yFont.Italic = False
                        Rtf13.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf13.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf13's selection.
                        Rtf13.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf14.Focused Then
                    ' Rtf14 is the fourth box on tab 3.
                    If Rtf14.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf14.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf14's selection.
                        Rtf14.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf14.SelectionCharStyle
                        yFont.Italic = True
                        Rtf14.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf15.Focused Then
                    ' Rtf15 is the fifth box on tab 3.
                    If Rtf15.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf15.SelectionCharStyle
                        yFont.Italic = False
                        Rtf15.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf15.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf15's selection.
                        Rtf15.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf16.Focused Then
                    ' Rtf16 closes tab 3. With no focused box among Rtf11 to Rtf16, the click
                    ' changes neither the text nor the button.
                    If Rtf16.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf16.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf16's selection.
                        Rtf16.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf16.SelectionCharStyle
                        yFont.Italic = True
                        Rtf16.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 holds Rtf17 through Rtf22.
                If Rtf17.Focused Then
                    ' Tab 4 begins with Rtf17 and runs through Rtf22 in order.
                    If Rtf17.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf17.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf17's selection.
                        Rtf17.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf17.SelectionCharStyle
                        yFont.Italic = True
                        Rtf17.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf18.Focused Then
                    ' Rtf18 is tested only if Rtf17 does not have focus.
                    If Rtf18.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf18.SelectionCharStyle
                        yFont.Italic = False
                        Rtf18.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf18.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf18's selection.
                        Rtf18.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf19.Focused Then
                    ' Rtf19 is the third box on tab 4.
                    If Rtf19.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf19.SelectionCharStyle
                        yFont.Italic = False
                        Rtf19.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf19.SelectionCharStyle
                        yFont.Italic = True
                        Rtf19.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf20.Focused Then
                    ' Rtf20 is the fourth box on tab 4.
                    If Rtf20.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf20.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf20's selection.
                        Rtf20.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf20.SelectionCharStyle
                        yFont.Italic = True
                        Rtf20.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf21.Focused Then
                    ' Rtf21 is the fifth box on tab 4.
                    If Rtf21.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf21.SelectionCharStyle
                        yFont.Italic = False
                        Rtf21.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf21.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf21's selection.
                        Rtf21.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 closes tab 4, and if it lacks focus too, the tab 4 branch does
                    ' nothing.
                    If Rtf22.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf22.SelectionCharStyle
                        yFont.Italic = False
                        Rtf22.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf22.SelectionCharStyle
                        yFont.Italic = True
                        ' This is the last write for tab 4, and it sets italic on Rtf22.
                        Rtf22.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 holds Rtf23 through Rtf29, seven boxes, one more than tabs 1, 3, 4 and 6.
                If Rtf23.Focused Then
                    ' Tab 5 runs from Rtf23 through Rtf29 in numeric order.
                    If Rtf23.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf23.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf23's selection.
                        Rtf23.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf23.SelectionCharStyle
                        yFont.Italic = True
                        Rtf23.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf24.Focused Then
                    ' Rtf24 is the second box on tab 5.
                    If Rtf24.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf24.SelectionCharStyle
                        yFont.Italic = False
                        Rtf24.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf24.SelectionCharStyle
                        yFont.Italic = True
                        Rtf24.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 is the third box on tab 5.
                    If Rtf25.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf25.SelectionCharStyle
                        yFont.Italic = False
                        Rtf25.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf25.SelectionCharStyle
                        yFont.Italic = True
                        Rtf25.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf26.Focused Then
                    ' Traced for tab 5 with Rtf26 focused and plain text selected: the tests for 8
                    ' and 0 to 4 fail, branch 5 is entered, and Rtf23 to Rtf25 are skipped. Rtf26
                    ' matches, its Italic reads False, and the Else branch checks the button and
                    ' writes Italic True. Then yStopCBOs is reset.
                    If Rtf26.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf26.SelectionCharStyle
                        yFont.Italic = False
                        Rtf26.SelectionCharStyle = yFont
                    Else
                        ' In the trace above, this is the line that turns the button on for Rtf26.
                        btnItalic.Checked = True
                        Dim yFont = Rtf26.SelectionCharStyle
                        yFont.Italic = True
                        ' This write completes the italic change for Rtf26.
                        Rtf26.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf27.Focused Then
                    ' Rtf27 is the fifth box on tab 5.
                    If Rtf27.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf27.SelectionCharStyle
                        yFont.Italic = False
                        Rtf27.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf27.SelectionCharStyle
                        yFont.Italic = True
                        Rtf27.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf28.Focused Then
                    ' Rtf28 is the sixth box on tab 5.
                    If Rtf28.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf28.SelectionCharStyle
                        yFont.Italic = False
                        Rtf28.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf28.SelectionCharStyle
                        yFont.Italic = True
                        Rtf28.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf29.Focused Then
                    ' Rtf29 is the seventh and last box on tab 5. If none of Rtf23 to Rtf29 is
                    ' focused, nothing changes.
                    If Rtf29.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf29.SelectionCharStyle
                        yFont.Italic = False
                        Rtf29.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf29.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf29's selection.
                        Rtf29.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 holds Rtf30 through Rtf36.
                If Rtf30.Focused Then
                    ' Tab 6 holds seven boxes, Rtf30 through Rtf36, tested in that order.
                    If Rtf30.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf30.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf30's selection.
                        Rtf30.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf30.SelectionCharStyle
                        yFont.Italic = True
                        Rtf30.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf31.Focused Then
                    ' Rtf31 is tested only when Rtf30 lacks focus.
                    If Rtf31.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf31.SelectionCharStyle
                        yFont.Italic = False
                        Rtf31.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf31.SelectionCharStyle
                        yFont.Italic = True
                        Rtf31.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf32.Focused Then
                    ' Rtf32 is the third box on tab 6.
                    If Rtf32.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf32.SelectionCharStyle
                        yFont.Italic = False
                        Rtf32.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf32.SelectionCharStyle
                        yFont.Italic = True
                        Rtf32.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the fourth box on tab 6.
                    If Rtf33.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf33.SelectionCharStyle
                        yFont.Italic = False
                        Rtf33.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf33.SelectionCharStyle
                        yFont.Italic = True
                        Rtf33.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf34.Focused Then
                    ' Rtf34 is the fifth box on tab 6.
                    If Rtf34.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf34.SelectionCharStyle
                        yFont.Italic = False
                        Rtf34.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf34.SelectionCharStyle
                        yFont.Italic = True
                        Rtf34.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf35.Focused Then
                    ' Rtf35 is the sixth box on tab 6.
                    If Rtf35.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf35.SelectionCharStyle
                        yFont.Italic = False
                        Rtf35.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf35.SelectionCharStyle
                        yFont.Italic = True
                        Rtf35.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf36.Focused Then
                    ' Rtf36 closes tab 6. If no box on it has focus, the click changes nothing.
                    If Rtf36.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf36.SelectionCharStyle
                        yFont.Italic = False
                        Rtf36.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf36.SelectionCharStyle
                        yFont.Italic = True
                        ' This write sets italic on Rtf36's selection.
                        Rtf36.SelectionCharStyle = yFont
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 holds Rtf37 through Rtf42, the last of the numbered boxes. Tab 8 is
                ' handled by rtfDoc at the top of the chain.
                If Rtf37.Focused Then
                    ' Tab 7 holds six boxes, Rtf37 through Rtf42.
                    If Rtf37.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf37.SelectionCharStyle
                        yFont.Italic = False
                        ' This write clears italic on Rtf37's selection.
                        Rtf37.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf37.SelectionCharStyle
                        yFont.Italic = True
                        Rtf37.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf38.Focused Then
                    ' Rtf38 is the second box on tab 7.
                    If Rtf38.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf38.SelectionCharStyle
                        yFont.Italic = False
                        Rtf38.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf38.SelectionCharStyle
                        yFont.Italic = True
                        Rtf38.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf39.Focused Then
                    ' Rtf39 is the third box on tab 7.
                    If Rtf39.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf39.SelectionCharStyle
                        yFont.Italic = False
                        Rtf39.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf39.SelectionCharStyle
                        yFont.Italic = True
                        Rtf39.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf40.Focused Then
                    ' Rtf40 is the fourth box on tab 7.
                    If Rtf40.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf40.SelectionCharStyle
                        yFont.Italic = False
                        Rtf40.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf40.SelectionCharStyle
                        yFont.Italic = True
                        Rtf40.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf41.Focused Then
                    ' Rtf41 is the fifth box on tab 7.
                    If Rtf41.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf41.SelectionCharStyle
                        yFont.Italic = False
                        Rtf41.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf41.SelectionCharStyle
                        yFont.Italic = True
                        Rtf41.SelectionCharStyle = yFont
                    End If
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the last box tested anywhere in the chain. After it, control leaves
                    ' the If chain and goes straight to the reset of yStopCBOs.
                    If Rtf42.SelectionCharStyle.Italic = True Then
                        btnItalic.Checked = False
                        Dim yFont = Rtf42.SelectionCharStyle
                        yFont.Italic = False
                        Rtf42.SelectionCharStyle = yFont
                    Else
                        btnItalic.Checked = True
                        Dim yFont = Rtf42.SelectionCharStyle
                        yFont.Italic = True
                        ' This is the final write in the method, and it sets italic on Rtf42's
                        ' selection.
                        Rtf42.SelectionCharStyle = yFont
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' This line runs after every click, because the Catch takes any Exception and falls
        ' through to here. So yStopCBOs is True only while the handler is running, and an error
        ' inside the Try block never leaves it set.
        yStopCBOs = False
    End Sub

End Class
