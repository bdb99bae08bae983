' Lets a menu command change the font of the current selection in whichever rich text box has
' focus on the active page of tabConc. The click handler uses the selected tab index to pick the
' group of boxes on that page. It tests each box's Focused flag in turn, passes that box's current
' SelectionFont to GetFont, and assigns the result to the same box's SelectionFont2. The
' form-level flag yStopCBOs is set True for the whole operation and back to False at the end.
Imports caTrab

Imports GreatMark.SiteMark

Imports caSharp.ExDateTime

Imports caBasic
Imports caBasic.eMercado
Imports caSharp
Imports System.Management

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' At most one box changes per click, because within a tab the checks form an ElseIf chain and
    ''' the first focused box wins. Nothing changes if no box on the tab has focus, or if the index
    ''' is outside 0 through 12. For example, with tab 7 selected and Rtf30 focused, Rtf30's
    ''' selection font goes through GetFont and the result is written back to Rtf30.SelectionFont2.
    ''' </summary>
    Private Sub mnuFont_Click(sender As Object, e As EventArgs) Handles mnuFont.Click
        ' Raised before any box is touched so it stays True while the font is applied. It is
        ' lowered only after the Try block completes.
        yStopCBOs = True

        ' Any exception from GetFont or from the assignment is caught and discarded, so control
        ' always reaches the line that clears yStopCBOs.
        Try
            ' Tab 12 is tested first and holds only rtfDoc. The remaining branches cover tabs 0
            ' through 11 in order, each with its own fixed set of boxes.
            If tabConc.SelectedIndex = 12 Then
                If rtfDoc.Focused Then rtfDoc.SelectionFont2 = GetFont(rtfDoc.SelectionFont)

            ElseIf tabConc.SelectedIndex = 0 Then
                ' On tab 0 Rtf1 is tested last, after Rtf2 to Rtf4. Only one control can hold
                ' focus at a time, so this order does not change which box is updated.
                If Rtf2.Focused Then
                    Rtf2.SelectionFont2 = GetFont(Rtf2.SelectionFont)
                ElseIf Rtf3.Focused Then
                    Rtf3.SelectionFont2 = GetFont(Rtf3.SelectionFont)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionFont2 = GetFont(Rtf4.SelectionFont)
                ElseIf Rtf1.Focused Then
                    Rtf1.SelectionFont2 = GetFont(Rtf1.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 1 Then
                If Rtf5.Focused Then
                    Rtf5.SelectionFont2 = GetFont(Rtf5.SelectionFont)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionFont2 = GetFont(Rtf6.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 2 Then
                If Rtf7.Focused Then
                    Rtf7.SelectionFont2 = GetFont(Rtf7.SelectionFont)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionFont2 = GetFont(Rtf8.SelectionFont)
                ElseIf Rtf9.Focused Then
                    Rtf9.SelectionFont2 = GetFont(Rtf9.SelectionFont)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionFont2 = GetFont(Rtf10.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 3 Then
                If Rtf11.Focused Then
                    Rtf11.SelectionFont2 = GetFont(Rtf11.SelectionFont)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionFont2 = GetFont(Rtf12.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 holds Rtf13 through Rtf15. Each branch names the same box on both sides,
                ' so the font read from a box is always written back to that box.
                If Rtf13.Focused Then
                    Rtf13.SelectionFont2 = GetFont(Rtf13.SelectionFont)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionFont2 = GetFont(Rtf14.SelectionFont)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionFont2 = GetFont(Rtf15.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 5 Then
                If Rtf16.Focused Then
                    Rtf16.SelectionFont2 = GetFont(Rtf16.SelectionFont)
                ElseIf Rtf17.Focused Then
                    Rtf17.SelectionFont2 = GetFont(Rtf17.SelectionFont)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionFont2 = GetFont(Rtf18.SelectionFont)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionFont2 = GetFont(Rtf19.SelectionFont)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionFont2 = GetFont(Rtf20.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 6 Then
                If Rtf21.Focused Then
                    Rtf21.SelectionFont2 = GetFont(Rtf21.SelectionFont)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionFont2 = GetFont(Rtf22.SelectionFont)
                ElseIf Rtf23.Focused Then
                    Rtf23.SelectionFont2 = GetFont(Rtf23.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 has the largest group, the ten boxes Rtf24 through Rtf33.
                If Rtf24.Focused Then
                    Rtf24.SelectionFont2 = GetFont(Rtf24.SelectionFont)
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectionFont2 = GetFont(Rtf25.SelectionFont)
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectionFont2 = GetFont(Rtf26.SelectionFont)
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectionFont2 = GetFont(Rtf27.SelectionFont)
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectionFont2 = GetFont(Rtf28.SelectionFont)
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectionFont2 = GetFont(Rtf29.SelectionFont)
                ElseIf Rtf30.Focused Then
                    Rtf30.SelectionFont2 = GetFont(Rtf30.SelectionFont)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionFont2 = GetFont(Rtf31.SelectionFont)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionFont2 = GetFont(Rtf32.SelectionFont)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionFont2 = GetFont(Rtf33.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 8 Then
                If Rtf34.Focused Then
                    Rtf34.SelectionFont2 = GetFont(Rtf34.SelectionFont)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionFont2 = GetFont(Rtf35.SelectionFont)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionFont2 = GetFont(Rtf36.SelectionFont)
                ElseIf Rtf37.Focused Then
                    Rtf37.SelectionFont2 = GetFont(Rtf37.SelectionFont)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionFont2 = GetFont(Rtf38.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 9 Then
                If Rtf39.Focused Then
                    Rtf39.SelectionFont2 = GetFont(Rtf39.SelectionFont)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionFont2 = GetFont(Rtf40.SelectionFont)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionFont2 = GetFont(Rtf41.SelectionFont)
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectionFont2 = GetFont(Rtf42.SelectionFont)
                ElseIf Rtf43.Focused Then
                    Rtf43.SelectionFont2 = GetFont(Rtf43.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 10 Then
                If Rtf44.Focused Then
                    Rtf44.SelectionFont2 = GetFont(Rtf44.SelectionFont)
                ElseIf Rtf45.Focused Then
                    Rtf45.SelectionFont2 = GetFont(Rtf45.SelectionFont)
                ElseIf Rtf46.Focused Then
                    Rtf46.SelectionFont2 = GetFont(Rtf46.SelectionFont)
                ElseIf Rtf47.Focused Then
                    Rtf47.SelectionFont2 = GetFont(Rtf47.SelectionFont)
                End If

            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 holds a single box, Rtf48, so there is only one focus test here.
                If Rtf48.Focused Then
                    Rtf48.SelectionFont2 = GetFont(Rtf48.SelectionFont)
                End If
            End If
        Catch ex As Exception
        End Try
        ' Reached on both the normal and the failing path, because the Catch block swallows the
        ' error instead of leaving the method.
        yStopCBOs = False
    End Sub

End Class
