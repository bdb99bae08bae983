' Applies left or center paragraph alignment from the toolbar to whichever rich text box has
' keyboard focus on the selected tab of tabCliente. It then sets the four alignment toggles so
' that only the matching one shows as checked. Both handlers use the same fixed map from tab index
' to boxes: 0 holds Rtf1–Rtf2, 1 holds Rtf3–Rtf8, 2 holds Rtf9–Rtf10, 3 holds Rtf11–Rtf16, 4 holds
' Rtf17–Rtf22, 5 holds Rtf23–Rtf29, 6 holds Rtf30–Rtf36, 7 holds Rtf37–Rtf42 and 8 holds rtfDoc.
' Each handler sets the form-level flag yStopCBOs before it touches any control and clears it as
' its last step. Because the two handlers repeat the same map, they must be edited together
' whenever a box is added, removed or moved to another index.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "Formatting"

#Region "Alignment"
    ''' <summary>
    ''' Left side alignment button for the focused rich text box of the selected tab.
    ''' </summary>
    Private Sub bAlignLeft_Click(sender As Object, e As System.EventArgs) Handles bAlignLeft.Click
        ' The flag is set before any control changes and cleared only at the end of the method.
        ' Any event code that checks yStopCBOs while the Checked properties below are assigned
        ' therefore sees True. No Try/Finally wraps the body, so the reset runs only when the body
        ' finishes without an exception.
        yStopCBOs = True

        ' Index 8 is tested first, but the indexes are mutually exclusive, so the order of the
        ' arms does not change the result. A SelectedIndex outside 0–8, including -1 when no tab
        ' is selected, matches no arm, and the click only sets and clears the flag.
        If tabCliente.SelectedIndex = 8 Then
            ' rtfDoc is the only box tested under index 8. If focus is anywhere else, nothing
            ' happens: the alignment and the toggle states both stay as they were.
            If rtfDoc.Focused Then
                ' Only the focused box is changed. Every other box on the same tab keeps its
                ' current alignment.
                rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                ' These four assignments make the toggles act as one radio group: after any
                ' matching arm, exactly one of left, right, center and justify is checked, here
                ' left. They run only inside a focus match, so the toolbar never shows an
                ' alignment that was not just applied.
                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Index 0 holds two boxes. Focused can be true for at most one control at a time, so
            ' at most one arm of this chain runs. If neither Rtf1 nor Rtf2 has focus, the click
            ' leaves the boxes and the toggles untouched.
            If Rtf1.Focused Then
                Rtf1.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                ' The same four assignments repeat in every arm of both handlers. If one arm is
                ' changed without the others, the toolbar can show a state that disagrees with the
                ' other arms, for example two alignments checked at once.
                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf2.Focused Then
                ' Rtf2 is tested only when Rtf1 does not have focus, because the chain stops at
                ' the first box that does.
                Rtf2.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Index 1 has six boxes, Rtf3 to Rtf8, tested in numeric order. Example: with Rtf5
            ' focused, the Rtf3 and Rtf4 tests fail, Rtf5 gets Left alignment and the toggles
            ' update. Rtf6, Rtf7 and Rtf8 are never tested.
            If Rtf3.Focused Then
                Rtf3.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf5.Focused Then
                Rtf5.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf7.Focused Then
                Rtf7.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Under index 2 only Rtf9 and Rtf10 are tested. A box listed under another index never
            ' matches here, even if it holds focus. With index 2 selected and Rtf3 focused, no arm
            ' runs and nothing changes.
            If Rtf9.Focused Then
                Rtf9.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Index 3 covers six boxes, Rtf11 to Rtf16. The numbering continues from the last box
            ' of index 2, so no box number appears under two indexes.
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf13.Focused Then
                ' This arm follows the same shape as the rest: one SelectionAlignment assignment,
                ' then the four toggle assignments. Only the box name differs.
                Rtf13.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf16.Focused Then
                Rtf16.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Index 4 covers six boxes, Rtf17 to Rtf22. A new box added to this tab needs a new
            ' ElseIf arm here and the matching arm in bAlignCenter_Click.
            If Rtf17.Focused Then
                Rtf17.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf21.Focused Then
                Rtf21.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Index 5 holds seven boxes, Rtf23 to Rtf29, the same count as index 6. In the worst
            ' case, where Rtf29 has focus, six Focused tests fail before the match.
            If Rtf23.Focused Then
                Rtf23.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf24.Focused Then
                Rtf24.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Index 6 covers Rtf30 to Rtf36, seven boxes. The arm for each box is identical apart
            ' from the box name.
            If Rtf30.Focused Then
                Rtf30.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf34.Focused Then
                Rtf34.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Index 7 covers Rtf37 to Rtf42, the end of the numbered sequence. rtfDoc, which is
            ' not numbered, is handled separately under index 8.
            If Rtf37.Focused Then
                Rtf37.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf39.Focused Then
                Rtf39.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            ElseIf Rtf42.Focused Then
                ' Rtf42 is the last numbered box. If it does not have focus under index 7, the
                ' chain ends without changing anything.
                Rtf42.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left

                bAlignLeft.Checked = True
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = False
            End If
        End If
        ' This line runs after every path through the If chain, including paths where no arm
        ' matched. A click that applies nothing still leaves the flag cleared.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Middle side alignment button for the focused rich text box of the selected tab.
    ''' </summary>
    Private Sub bAlignCenter_Click(sender As Object, e As System.EventArgs) Handles bAlignCenter.Click
        ' The center handler uses the same flag bracket as the left handler. yStopCBOs stays True
        ' while the toggles change and is not reset if an exception stops the method early.
        yStopCBOs = True

        ' The index-to-box map here must match the one in bAlignLeft_Click. If the two maps
        ' differ, one button would act on a box that the other button ignores.
        If tabCliente.SelectedIndex = 8 Then
            If rtfDoc.Focused Then
                ' Center is written only to rtfDoc, the box that has focus. Other boxes keep their
                ' current alignment.
                rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                ' Here center is the checked toggle, and left, right and justify are cleared. This
                ' gives the same one-of-four rule the left handler keeps.
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Index 0: the chain stops at the first focused box, so at most one of Rtf1 and Rtf2
            ' is changed. If neither has focus, the toggles keep their previous state.
            If Rtf1.Focused Then
                Rtf1.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf2.Focused Then
                Rtf2.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Index 1: six boxes, Rtf3 to Rtf8. Example: with Rtf8 focused, five Focused tests
            ' fail, then Rtf8 is centered and only bAlignCenter is checked.
            If Rtf3.Focused Then
                Rtf3.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf5.Focused Then
                Rtf5.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf7.Focused Then
                Rtf7.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Index 2 tests only Rtf9 and Rtf10. A focused box from another index matches nothing
            ' here, so the click has no effect.
            If Rtf9.Focused Then
                Rtf9.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Index 3: Rtf11 to Rtf16, in the same order as the left handler. Keeping the order
            ' the same makes the two handlers easier to compare when editing.
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf13.Focused Then
                Rtf13.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf16.Focused Then
                Rtf16.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Index 4: Rtf17 to Rtf22. Each arm writes the alignment first and the toggles second,
            ' though either order leaves the same end state.
            If Rtf17.Focused Then
                Rtf17.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf21.Focused Then
                Rtf21.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Index 5: seven boxes, Rtf23 to Rtf29. When any one of them has focus, only that box
            ' is centered.
            If Rtf23.Focused Then
                Rtf23.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf24.Focused Then
                Rtf24.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Index 6: Rtf30 to Rtf36. As in every arm, the toggles change only when a listed box
            ' holds focus.
            If Rtf30.Focused Then
                Rtf30.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf34.Focused Then
                Rtf34.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Index 7: Rtf37 to Rtf42. This is the last arm, so an index that reaches here without
            ' a focused box ends with nothing changed.
            If Rtf37.Focused Then
                Rtf37.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf39.Focused Then
                Rtf39.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            ElseIf Rtf42.Focused Then
                ' Rtf42 is the final box tested by either handler. After this arm, control goes
                ' straight to clearing the flag.
                Rtf42.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center

                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = True
                bJustify.Checked = False
            End If
        End If
        ' The flag is cleared on every normal exit, whether or not an alignment was applied. This
        ' leaves yStopCBOs False for whatever runs after the click.
        yStopCBOs = False
    End Sub

#End Region

#End Region

End Class
