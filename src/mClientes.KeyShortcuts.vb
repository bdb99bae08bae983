Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles KeyDown for rtfDoc and the 42 numbered boxes. The box acted on is chosen by tab page
    ''' and focus, not by sender, so a key only acts when the focused box is one of those tested for
    ''' the page shown. A focused box from another page, or no focused box, leaves the key
    ''' untouched. e.Control is True whenever Ctrl is held, even together with Shift or Alt, and
    ''' KeyCode carries no modifier bits, so Ctrl+Shift+B also clicks btnBold.
    ''' </summary>
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown, Rtf42.KeyDown, Rtf41.KeyDown, Rtf40.KeyDown, Rtf39.KeyDown, Rtf38.KeyDown, Rtf37.KeyDown, Rtf36.KeyDown, Rtf35.KeyDown, Rtf34.KeyDown, Rtf33.KeyDown, Rtf32.KeyDown, Rtf31.KeyDown, Rtf30.KeyDown, Rtf29.KeyDown, Rtf28.KeyDown, Rtf27.KeyDown, Rtf26.KeyDown, Rtf25.KeyDown, Rtf24.KeyDown, Rtf23.KeyDown, Rtf22.KeyDown, Rtf21.KeyDown, Rtf20.KeyDown, Rtf19.KeyDown, Rtf18.KeyDown, Rtf17.KeyDown, Rtf16.KeyDown, Rtf15.KeyDown, Rtf14.KeyDown, Rtf13.KeyDown, Rtf12.KeyDown, Rtf11.KeyDown, Rtf10.KeyDown, Rtf9.KeyDown, Rtf8.KeyDown, Rtf7.KeyDown, Rtf6.KeyDown, Rtf5.KeyDown, Rtf4.KeyDown, Rtf3.KeyDown, Rtf2.KeyDown, Rtf1.KeyDown
        ' While yStopCBOs is True every key passes through to the box unchanged: no button is
        ' clicked and no key press is suppressed.
        If yStopCBOs Then Exit Sub

        ' On page 8 only rtfDoc is tested. On pages 0 to 7 the numbered boxes are tested in
        ' groups: 0 has Rtf1-Rtf2, 1 has Rtf3-Rtf8, 2 has Rtf9-Rtf10, 3 has Rtf11-Rtf16, 4 has
        ' Rtf17-Rtf22, 5 has Rtf23-Rtf29, 6 has Rtf30-Rtf36 and 7 has Rtf37-Rtf42. Any other
        ' index, including -1, matches no branch. A new box needs both an entry in the Handles
        ' list and a branch under its page, or its shortcuts will not fire.
        If tabCliente.SelectedIndex = 8 Then
            ' Focused is tested rather than sender. KeyDown is raised on the control that has
            ' focus, so the focused box is normally the one that raised this event.
            If rtfDoc.Focused Then
                ' The three key tests are separate Ifs, but KeyCode holds a single key, so at most
                ' one of them matches per event. Every box below repeats this same block
                ' unchanged.
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                ' Ctrl+B and Ctrl+U are not suppressed. After the button's Click runs, the key
                ' still goes on to the RichTextBox and to whatever built-in handling it has for
                ' that key.
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Page 0 tests Rtf1, then Rtf2. Only one control can hold focus, so at most one branch
            ' runs and the order of the ElseIf tests never changes the result.
            If Rtf1.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf2.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Page 1 has the six boxes Rtf3 to Rtf8. Each branch is the same Ctrl+B/I/U block and
            ' differs only in which box's focus it tests.
            If Rtf3.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf4.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf5.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf6.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf7.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf8.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If


        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Page 2 covers only the two boxes Rtf9 and Rtf10.
            If Rtf9.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf10.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If

        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Page 3 covers the six boxes Rtf11 to Rtf16.
            If Rtf11.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf12.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf13.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf14.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf15.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf16.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Page 4 covers the six boxes Rtf17 to Rtf22.
            If Rtf17.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf18.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf19.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf20.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf21.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf22.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If

        ElseIf tabCliente.SelectedIndex = 5 Then
            ' Page 5 covers the seven boxes Rtf23 to Rtf29.
            If Rtf23.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf24.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf25.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf26.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf27.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf28.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf29.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            ' Page 6 also covers seven boxes, Rtf30 to Rtf36.
            If Rtf30.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf31.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf32.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf33.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf34.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf35.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf36.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Page 7 covers Rtf37 to Rtf42, the last of the numbered boxes.
            If Rtf37.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf38.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf39.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf40.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf41.Focused Then
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf42.Focused Then
                ' Last block of the chain. If focus sits in a box that is not listed for the page
                ' shown, every test above is False, the event ends here, and the key reaches that
                ' box with no formatting change.
                If e.Control AndAlso e.KeyCode = Keys.B Then
                    btnBold.PerformClick()
                End If
                If e.Control AndAlso e.KeyCode = Keys.I Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True  ' Evita que el Salto de RICH
                End If
                If e.Control AndAlso e.KeyCode = Keys.U Then
                    btnUnderline.PerformClick()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the ruler's LeftHangingIndentChanging event. RichTextBox measures
    ''' SelectionHangingIndent from SelectionIndent, so the value written is the hanging marker's
    ''' position minus the left indent, both in pixels. Example: DotsPerMillimeter 3.78, LeftIndent
    ''' 10 and LeftHangingIndent 15 give CInt(56.7)=57 minus CInt(37.8)=38, a hanging indent of 19.
    ''' A hanging marker left of the left indent gives a negative value.
    ''' </summary>
    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        ' Any exception raised while setting the selection formatting is discarded, so the ruler
        ' event completes and rtfDoc keeps whatever indent it had before.
        Try
            ' Each side is rounded by CInt before subtracting, and CInt rounds halves to even.
            ' Because of this, the result can differ by one pixel from rounding the difference
            ' once: 2.6 and 1.4 give 3-1=2, while CInt(1.2) would give 1.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on RightIndentChanging. RichTextBox measures SelectionRightIndent in pixels from the
    ''' control's right edge, so RightIndent is only scaled, with no offset. For example, 20 mm at
    ''' 3.78 dots per millimeter becomes CInt(75.6)=76.
    ''' </summary>
    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            rtfDoc.SelectionRightIndent = CInt(rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on LeftIndentChanging. The hanging value is stored relative to the left indent, so
    ''' moving the left indent also changes it. For that reason both properties are rewritten here
    ''' from the ruler's current positions.
    ''' </summary>
    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            ' Same computation as in rulerDoc_LeftHangingIndentChanging. If this line throws after
            ' the line above succeeded, the new left indent stays and the hanging offset keeps its
            ' previous value.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on BothLeftIndentsChanged and writes the same pair of values as
    ''' rulerDoc_LeftIndentChanging. Unlike the three Changing handlers there is no Try here, so an
    ''' exception from either assignment goes back to the code that raised the ruler event.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' Only rtfDoc's selection is formatted from the ruler. None of the ruler handlers change
        ' Rtf1 to Rtf42, even when one of them has focus.
        rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub

End Class
