Imports caSharp.Classes.Core

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the width of the embedded object selected in the focused document box on the current
    ''' tab. The sender argument is never read. The box is chosen by tab index and then by focus, so
    ''' the box reported is the focused one on the selected tab. A new box must be added both to the
    ''' Handles list and to the matching tab branch, or its clicks do nothing.
    ''' </summary>
    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp, Rtf1.MouseUp, Rtf2.MouseUp, Rtf3.MouseUp, Rtf4.MouseUp, Rtf5.MouseUp, Rtf6.MouseUp, Rtf7.MouseUp, Rtf8.MouseUp, Rtf9.MouseUp, Rtf10.MouseUp, Rtf11.MouseUp, Rtf12.MouseUp, Rtf13.MouseUp, Rtf14.MouseUp, Rtf15.MouseUp, Rtf16.MouseUp, Rtf17.MouseUp, Rtf18.MouseUp, Rtf19.MouseUp, Rtf20.MouseUp, Rtf21.MouseUp, Rtf22.MouseUp, Rtf23.MouseUp, Rtf24.MouseUp, Rtf25.MouseUp, Rtf26.MouseUp, Rtf27.MouseUp, Rtf28.MouseUp, Rtf29.MouseUp, Rtf30.MouseUp, Rtf31.MouseUp, Rtf32.MouseUp, Rtf33.MouseUp, Rtf34.MouseUp, Rtf35.MouseUp, Rtf36.MouseUp, Rtf37.MouseUp, Rtf38.MouseUp, Rtf39.MouseUp, Rtf40.MouseUp, Rtf41.MouseUp, Rtf42.MouseUp
        ' This is checked before anything else, so while the flag is set no focus or selection is
        ' read.
        If yStopCBOs Then Exit Sub

        ' Each branch tests a different index, so their order does not matter. An index outside 0
        ' to 8 matches no branch and the click is ignored. That includes -1, which TabControl
        ' returns when no tab is selected.
        If tabCliente.SelectedIndex = 8 Then
            ' If rtfDoc is not focused, nothing happens, even though the event may have come from
            ' it.
            If rtfDoc.Focused Then
                ' Only the right button counts. Left and middle releases fall through silently.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' Control gets here only when three tests pass: index 8, rtfDoc focused and a
                    ' right release. The With evaluates rtfDoc once, so every leading-dot member
                    ' inside reads from that box.
                    With rtfDoc
                        ' RichTextBoxSelectionTypes is a flags enum, and this is an exact equality
                        ' test, not a bit test. A selection of one object plus some text reports
                        ' Text Or Object, which is 1 Or 2 = 3. That matches neither Object (2) nor
                        ' MultiObject (8), so no message appears. A selection holding several
                        ' objects and text is skipped the same way.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The width is converted to text and shown bare, with no label or
                            ' unit.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Tab 0 holds Rtf1 and Rtf2. The boxes are tested in ElseIf order and only the first
            ' focused one is used. If neither is focused, nothing is shown.
            If Rtf1.Focused Then
                ' The same right-button, object-only rule as the rtfDoc branch applies in every
                ' box below.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' Worked case: tab 0 is selected, Rtf1 is focused and the right button is
                    ' released. All three tests pass, so Rtf1's selection is read here even if
                    ' Rtf2 raised the event, because only focus picks the box.
                    With Rtf1
                        ' OrElse stops once the first comparison is true. A single selected object
                        ' (2) is matched after one read of SelectionType, MultiObject (8) needs a
                        ' second read, and an empty selection (0) fails both.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The same bare width text is shown here and in every branch below.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf2.Focused Then
                ' This test runs only when Rtf1 lacks focus. Input focus sits in one control at a
                ' time, so at most one of these Focused tests is true and their order changes
                ' nothing.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' The name in this With decides whose selection is measured. It must match the
                    ' box in the Focused test above, or the width of an unfocused box would be
                    ' shown.
                    With Rtf2
                        ' A selection of plain words reports Text (1) and fails both comparisons,
                        ' so right-clicking highlighted text in Rtf2 shows no message.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' Convert.ToString formats the value with the current culture, so an
                            ' integer width of 2540 shows as 2540. MessageBox.Show with only text
                            ' is modal, so this handler does not return until the message is
                            ' closed.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Tab 1 holds Rtf3 to Rtf8. If none of them has focus, the click on this tab does
            ' nothing.
            If Rtf3.Focused Then
                ' With tab 1 selected, suppose Rtf3 raises the event while focus sits in Rtf4.
                ' This test fails and the Rtf4 branch measures Rtf4's selection instead.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' Rtf3 is bound only after its own focus test passed, so the box tested and
                    ' the box read are the same.
                    With Rtf3
                        ' A selection of multibyte characters reports MultiChar (4). That matches
                        ' neither comparison, so such a selection in Rtf3 shows nothing.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The width is neither checked nor scaled before display, so a zero
                            ' width shows as 0.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf4.Focused Then
                ' Reaching this test means tab 1 is selected and Rtf3 is not focused.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf4
                        ' A combined value such as Object Or MultiChar, 2 Or 4 = 6, equals neither
                        ' 2 nor 8, so it is skipped like the Text Or Object case.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf5.Focused Then
                ' Only e.Button is read from the event data. The pointer position is ignored, so
                ' the release need not be over the embedded object, only in a focused box with an
                ' object selected.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf5
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The width comes from the object currently selected, not from the
                            ' object under the pointer, so right-clicking elsewhere in Rtf5 still
                            ' reports the selected object.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf6.Focused Then
                ' Worked case: tab 1, Rtf6 focused, left release. e.Button is Left, not Right, so
                ' this test fails and the handler ends without a message.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf6
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf7.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf7
                        ' A selection made only with the keyboard counts the same as one made with
                        ' the mouse, because only SelectionType is compared.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf8.Focused Then
                ' Rtf8 is sixth of six on tab 1, so its box is read only after five Focused tests
                ' fail.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf8
                        ' With nothing selected in Rtf8, SelectionType is Empty (0), and no
                        ' message appears.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Tab 2 holds only Rtf9 and Rtf10.
            If Rtf9.Focused Then
                ' Tab 2 has two boxes, so at most two Focused tests run here before the handler
                ' ends.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf9
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf10.Focused Then
                ' With tab 2 selected, a release in a box from another tab, such as Rtf3, is not
                ' tested here even if that box is focused, so nothing is shown.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf10
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The message has no caption or unit, so identical widths from Rtf9
                            ' and Rtf10 cannot be told apart by the message alone.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Tab 3 holds Rtf11 to Rtf16.
            If Rtf11.Focused Then
                ' Worked case: tab 3, Rtf11 focused, right release, one object selected.
                ' SelectionType is 2, which equals Object, so the width of that object is shown.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf11
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf12.Focused Then
                ' rtfDoc is tested only under index 8. If rtfDoc held focus while tab 3 was shown,
                ' none of these branches would match it and nothing would be shown.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf12
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf13.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf13
                        ' Right-clicking in Rtf13 with the selection spanning one object and some
                        ' text gives Text Or Object (3), so no width appears even though an object
                        ' is selected.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf14.Focused Then
                ' For index 3, SelectedIndex has been compared four times by now: with 8, 0, 1 and
                ' 2, then 3.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf14
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf15.Focused Then
                ' Reaching the Rtf15 test means four earlier boxes on this tab, Rtf11 to Rtf14,
                ' were each found unfocused.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf15
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf16.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf16
                        ' As in every branch, the With binds Rtf16 only for this block, and
                        ' nothing from it is kept after the handler returns.
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Tab 4 holds Rtf17 to Rtf22.
            If Rtf17.Focused Then
                ' Worked case: tab 4, Rtf17 focused, middle release. e.Button is Middle, so this
                ' test fails and nothing is shown.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf17
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf18.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf18
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' An integer width of 12700 would appear as 12700 with no group
                            ' separator, since the general format adds none.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf19.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf19
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf20.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf20
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The message text is only the width. Nothing in it names Rtf20 or the
                            ' tab.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf21.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf21
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf22.Focused Then
                ' Rtf22 is the sixth and last test on tab 4. When none of Rtf17 to Rtf22 is
                ' focused, control falls out of this branch and the handler ends.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf22
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Tab 5 holds Rtf23 to Rtf29, seven boxes, more than the six on tabs 3, 4 and 7.
            If Rtf23.Focused Then
                ' Index 5 is reached after SelectedIndex has been compared seven times: with 8,
                ' then 0 to 5 in order.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf23
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf24.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf24
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' Exactly equal to MultiObject (8) is needed, so the same width line
                            ' serves both the single-object and the several-object case. Only one
                            ' SelectedObject width is shown either way.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf25.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf25
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf26.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf26
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' The message blocks the handler while open, so no other MouseUp from
                            ' these boxes is processed until it is closed.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf27.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf27
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf28.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf28
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf29.Focused Then
                ' Rtf29 is seventh on tab 5, so its test runs only after six Focused tests fail.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf29
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Tab 6 holds Rtf30 to Rtf36, also seven boxes.
            If Rtf30.Focused Then
                ' Worked case: tab 6, Rtf30 focused, right release, text only selected.
                ' SelectionType is 1, so the Object and MultiObject tests fail and nothing
                ' appears.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf30
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf31.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf31
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf32.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf32
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' As in the other branches, the yStopCBOs check at the top has already
                            ' passed, so the flag is not read again before showing the width.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf33.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf33
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf34.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf34
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' Reaching Rtf34 means Rtf30 to Rtf33 were each unfocused, four
                            ' Focused tests before this one.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf35.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf35
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf36.Focused Then
                ' Rtf36 closes tab 6. If none of its seven boxes is focused, the handler ends here
                ' with no message.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf36
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Tab 7 holds Rtf37 to Rtf42, the last of the numbered boxes. A box not listed in any
            ' branch never shows a width, even if it is in the Handles list.
            If Rtf37.Focused Then
                ' For index 7, SelectedIndex has been compared nine times by now: with 8, then 0
                ' to 7. This is the last index branch tested.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf37
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf38.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf38
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf39.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf39
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' Worked case: tab 7, Rtf39 focused, right release, one object
                            ' selected. Index 7 matches, Rtf37 and Rtf38 are unfocused, and
                            ' SelectionType 2 matches Object, so the width is shown.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf40.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf40
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf41.Focused Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf41
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            ElseIf Rtf42.Focused Then
                ' Rtf42 is the last box tested anywhere in the handler. A release that fails here
                ' leaves every branch and the handler ends without a message.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    With Rtf42
                        If .SelectionType = RichTextBoxSelectionTypes.Object OrElse .SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                            ' This is the final width display. Like the others, it reads the
                            ' selected object at the moment of the release, not at the moment of
                            ' the press.
                            MessageBox.Show(Convert.ToString(.SelectedObject.sizel.Width))

                        End If
                    End With

                End If

            End If

        End If

    End Sub

End Class
