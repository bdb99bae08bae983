' Centres the text in whichever rich text editor has focus on the visible page of tabConc, then
' updates the four alignment buttons to match. The handler first chooses a branch from
' tabConc.SelectedIndex. It then tests only the editors that belong to that page, in a fixed
' order, and acts on the first one whose Focused is true. The buttons change only when an editor
' matched, so a click with no focused editor on the current page leaves both the text and the
' buttons as they were. yStopCBOs is set True before any of this work and set False after it.
Imports caSharp
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler ignores sender and e and works only from the form's current state: the selected
    ''' page and which editor holds focus. No branch returns early, so every path through the chain
    ''' reaches the final reset of yStopCBOs.
    ''' </summary>
    Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) Handles bAlignCenter.Click
        ' Set before any alignment or Checked property is written, so any code that reads
        ' yStopCBOs while these controls change sees it True; it goes back to False only at the
        ' end of the handler.
        yStopCBOs = True
        ' Index 12 is tested first and has a single editor, rtfDoc; indexes 0 through 11 follow.
        ' Any other value, such as -1 when no page is selected or an index above 12, matches no
        ' branch and changes nothing. An editor added to a page needs its own ElseIf in that
        ' page's branch, or clicks made while it has focus are ignored.
        If tabConc.SelectedIndex = 12 Then
            ' Focused is required, so a click while rtfDoc does not have focus leaves both its
            ' text and the buttons untouched.
            If rtfDoc.Focused Then
                rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                ' The four buttons act as one exclusive group: three are cleared and bAlignCenter
                ' is set, so exactly one is checked afterwards. The same statement ends every
                ' matched branch below, so a change to the group rule must be repeated in each of
                ' them.
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 0 Then
            ' Page 0 owns Rtf1 to Rtf4 but tests Rtf2, Rtf3 and Rtf4 before Rtf1. Only one control
            ' can have input focus at a time, so this order never changes which editor is centred.
            If Rtf2.Focused Then
                ' Only Rtf2 is changed here; the other editors on page 0 keep whatever alignment
                ' they already had.
                Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf3.Focused Then
                Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf1.Focused Then
                Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            ' Page 1 holds two editors, Rtf5 and Rtf6. The numbering continues from page to page,
            ' so each RtfN is listed under exactly one page index.
            If Rtf5.Focused Then
                Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            ' Page 2 covers Rtf7 through Rtf10. Example: with SelectedIndex 2 and focus in Rtf9,
            ' the tests for Rtf7 and Rtf8 fail, Rtf9 is centred and the button group switches to
            ' centre.
            If Rtf7.Focused Then
                Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf9.Focused Then
                Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            ' Page 3 covers Rtf11 and Rtf12; focus in any editor from another page is not checked
            ' here, even if that control still reports Focused.
            If Rtf11.Focused Then
                Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            ' Page 4 covers Rtf13 through Rtf15.
            If Rtf13.Focused Then
                Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            ' Page 5 covers five editors, Rtf16 through Rtf20, tested in ascending order.
            If Rtf16.Focused Then
                Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf17.Focused Then
                Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            ' Page 6 covers Rtf21 through Rtf23.
            If Rtf21.Focused Then
                Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf23.Focused Then
                Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Page 7 is the largest group, with ten editors, Rtf24 through Rtf33. Example:
            ' SelectedIndex 7 with focus in Rtf27 fails the tests for Rtf24, Rtf25 and Rtf26, then
            ' centres Rtf27 and skips the remaining six tests.
            If Rtf24.Focused Then
                Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf30.Focused Then
                Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            ' Page 8 covers Rtf34 through Rtf38.
            If Rtf34.Focused Then
                Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf37.Focused Then
                Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            ' Page 9 covers Rtf39 through Rtf43.
            If Rtf39.Focused Then
                Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf42.Focused Then
                Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf43.Focused Then
                Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            ' Page 10 covers Rtf44 through Rtf47.
            If Rtf44.Focused Then
                Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf45.Focused Then
                Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf46.Focused Then
                Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            ElseIf Rtf47.Focused Then
                Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' Page 11 holds only Rtf48, the highest numbered editor. If it lacks focus, the chain
            ' ends without any change.
            If Rtf48.Focused Then
                Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
                bAlignLeft.Checked = False : bAlignRight.Checked = False : bAlignCenter.Checked = True : bJustify.Checked = False
            End If
        End If
        ' Runs on every path, whether or not an editor matched. It sets yStopCBOs to False instead
        ' of restoring the value it had before the click, so a flag that was already True on entry
        ' is left False.
        yStopCBOs = False
    End Sub
End Class
