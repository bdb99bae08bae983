' Applies a wave underline to the text selection of whichever rich text box has keyboard focus on
' the currently selected page of tabCliente. The click handler first uses the page index to choose
' a fixed group of boxes, then checks those boxes one by one for focus, and sets the wave style
' only on the first focused box it finds. The form-level flag yStopCBOs is raised for the length
' of the handler and lowered at its end.
Imports caSharp

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles estiloOnda clicks. The result depends on two pieces of state read at click time:
    ''' tabCliente.SelectedIndex and which box reports Focused. If the page index is not 0 to 8, or
    ''' no box in that page's group has focus, nothing is restyled.
    ''' </summary>
    Private Sub estiloOnda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles estiloOnda.Click
        ' Raised before any style change and cleared on the last line, so the flag reads True
        ' while a SelectionUnderlineStyle assignment runs.
        yStopCBOs = True
        ' Page 8 is checked first and holds a single box, rtfDoc. Pages 0 to 7 follow in order,
        ' each with its own numbered boxes.
        If tabCliente.SelectedIndex = 8 Then
            If rtfDoc.Focused = True Then rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Page 0 has two boxes, Rtf1 and Rtf2. Each ElseIf is tested only when the earlier
            ' ones are False, so only one box is changed per click.
            If Rtf1.Focused = True Then
                Rtf1.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf2.Focused = True Then
                Rtf2.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Page 1 covers Rtf3 through Rtf8. For example, with SelectedIndex 1 and focus in
            ' Rtf5, the checks on Rtf3 and Rtf4 fail and Rtf5's selection gets the wave style.
            If Rtf3.Focused = True Then
                Rtf3.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf4.Focused = True Then
                Rtf4.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf5.Focused = True Then
                Rtf5.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf6.Focused = True Then
                Rtf6.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf7.Focused = True Then
                Rtf7.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf8.Focused = True Then
                Rtf8.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Page 2 covers only Rtf9 and Rtf10.
            If Rtf9.Focused = True Then
                Rtf9.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf10.Focused = True Then
                Rtf10.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Page 3 covers Rtf11 through Rtf16. A focused box from another page, such as Rtf3, is
            ' never tested here.
            If Rtf11.Focused = True Then
                Rtf11.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf12.Focused = True Then
                Rtf12.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf13.Focused = True Then
                Rtf13.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf14.Focused = True Then
                Rtf14.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf15.Focused = True Then
                Rtf15.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf16.Focused = True Then
                Rtf16.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Page 4 covers Rtf17 through Rtf22.
            If Rtf17.Focused = True Then
                Rtf17.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf18.Focused = True Then
                Rtf18.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf19.Focused = True Then
                Rtf19.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf20.Focused = True Then
                Rtf20.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf21.Focused = True Then
                Rtf21.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf22.Focused = True Then
                Rtf22.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Page 5 covers seven boxes, Rtf23 through Rtf29. Adding a box to any page means
            ' adding an ElseIf here, because there is no loop.
            If Rtf23.Focused = True Then
                Rtf23.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf24.Focused = True Then
                Rtf24.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf25.Focused = True Then
                Rtf25.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf26.Focused = True Then
                Rtf26.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf27.Focused = True Then
                Rtf27.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf28.Focused = True Then
                Rtf28.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf29.Focused = True Then
                Rtf29.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Page 6 covers seven boxes, Rtf30 through Rtf36.
            If Rtf30.Focused = True Then
                Rtf30.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf31.Focused = True Then
                Rtf31.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf32.Focused = True Then
                Rtf32.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf33.Focused = True Then
                Rtf33.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf34.Focused = True Then
                Rtf34.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf35.Focused = True Then
                Rtf35.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf36.Focused = True Then
                Rtf36.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Page 7 covers Rtf37 through Rtf42, the highest-numbered box.
            If Rtf37.Focused = True Then
                Rtf37.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf38.Focused = True Then
                Rtf38.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf39.Focused = True Then
                Rtf39.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf40.Focused = True Then
                Rtf40.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf41.Focused = True Then
                Rtf41.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            ElseIf Rtf42.Focused = True Then
                Rtf42.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
            End If
        End If
        ' Lowered again on every normal exit, including the cases where no box had focus and
        ' nothing was changed.
        yStopCBOs = False
    End Sub
End Class
