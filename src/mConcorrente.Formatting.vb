' Three click handlers that apply formatting to the selected text in whichever rich text box has
' focus on the current page of tabConc. Each handler reads tabConc.SelectedIndex, picks the group
' of boxes for that page (0 to 11 map to Rtf1 through Rtf48 in consecutive runs, and 12 maps to
' rtfDoc), and changes only the first box in that group whose Focused is True. corDestaque passes
' the box's current SelectionBackColor through GetColor and writes the result to
' SelectionBackColor2. The other two set SelectionUnderlineStyle to DashDotDot or Wave. Every
' handler raises the shared yStopCBOs flag before touching any box and lowers it as its last
' statement.
Imports System.Math
Imports caSharp
Imports caSharp.ExtendedRichTextBox


Partial Public Class mConcorrente

    ''' <summary>
    ''' Highlight handler: the value written to SelectionBackColor2 is whatever GetColor returns
    ''' when given the focused box's present SelectionBackColor, so the choice of colour happens
    ''' inside GetColor and not here. The page-to-box grouping is the same one the two underline
    ''' handlers use, so a box added to one page must be added to the matching branch in all three
    ''' handlers.
    ''' </summary>
    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
        ' The flag is set before any property of a box changes and stays True until the final
        ' statement. Any other handler in the class that reads yStopCBOs therefore sees True for
        ' the whole time the selection is being reformatted.
        yStopCBOs = True
        ' The Catch is empty, so an exception from GetColor or from a property assignment is
        ' dropped. The click then changes nothing, and control still reaches the statement that
        ' resets yStopCBOs.
        Try
            ' Index 12 is the page that holds only rtfDoc, so a single Focused test covers it. For
            ' any index not handled by a branch (for example -1, which a TabControl reports when
            ' no page is selected), no branch matches and nothing is formatted.
            If tabConc.SelectedIndex = 12 Then
                ' The box's own SelectionBackColor is the input to GetColor, and the result goes
                ' to SelectionBackColor2. These are two separate properties, so the value read
                ' here is not the one being written.
                If rtfDoc.Focused Then rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
            ElseIf tabConc.SelectedIndex = 0 Then
                ' Page 0 holds Rtf1 to Rtf4. They are tested in that order, and the ElseIf chain
                ' stops at the first focused box, so no more than one box per click is changed. If
                ' none of the four has focus, the page branch ends without doing anything.
                If Rtf1.Focused Then
                    ' Example: with page 0 selected and the caret in Rtf2, Rtf1.Focused is False,
                    ' the next test matches, and only Rtf2's selection gets the colour returned by
                    ' GetColor.
                    Rtf1.SelectionBackColor2 = GetColor(Rtf1.SelectionBackColor)
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectionBackColor2 = GetColor(Rtf2.SelectionBackColor)
                ElseIf Rtf3.Focused Then
                    Rtf3.SelectionBackColor2 = GetColor(Rtf3.SelectionBackColor)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionBackColor2 = GetColor(Rtf4.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 1 Then
                ' Page 1 holds just two boxes, Rtf5 and Rtf6.
                If Rtf5.Focused Then
                    Rtf5.SelectionBackColor2 = GetColor(Rtf5.SelectionBackColor)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionBackColor2 = GetColor(Rtf6.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 2 Then
                ' Page 2 continues the numbering from Rtf7 to Rtf10. Each page begins where the
                ' previous one ended, so the boxes on page N can be found from the totals of the
                ' earlier pages.
                If Rtf7.Focused Then
                    Rtf7.SelectionBackColor2 = GetColor(Rtf7.SelectionBackColor)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionBackColor2 = GetColor(Rtf8.SelectionBackColor)
                ElseIf Rtf9.Focused Then
                    Rtf9.SelectionBackColor2 = GetColor(Rtf9.SelectionBackColor)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionBackColor2 = GetColor(Rtf10.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 3 Then
                If Rtf11.Focused Then
                    Rtf11.SelectionBackColor2 = GetColor(Rtf11.SelectionBackColor)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionBackColor2 = GetColor(Rtf12.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 4 Then
                If Rtf13.Focused Then
                    Rtf13.SelectionBackColor2 = GetColor(Rtf13.SelectionBackColor)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionBackColor2 = GetColor(Rtf14.SelectionBackColor)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionBackColor2 = GetColor(Rtf15.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 5 Then
                If Rtf16.Focused Then
                    Rtf16.SelectionBackColor2 = GetColor(Rtf16.SelectionBackColor)
                ElseIf Rtf17.Focused Then
                    Rtf17.SelectionBackColor2 = GetColor(Rtf17.SelectionBackColor)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionBackColor2 = GetColor(Rtf18.SelectionBackColor)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionBackColor2 = GetColor(Rtf19.SelectionBackColor)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionBackColor2 = GetColor(Rtf20.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 6 Then
                If Rtf21.Focused Then
                    Rtf21.SelectionBackColor2 = GetColor(Rtf21.SelectionBackColor)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionBackColor2 = GetColor(Rtf22.SelectionBackColor)
                ElseIf Rtf23.Focused Then
                    Rtf23.SelectionBackColor2 = GetColor(Rtf23.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 7 Then
                ' Page 7 has the longest chain, Rtf24 to Rtf33. Example: if Rtf30 has focus, the
                ' six tests for Rtf24 to Rtf29 fail first, and then Rtf30 is the box that is
                ' changed.
                If Rtf24.Focused Then
                    Rtf24.SelectionBackColor2 = GetColor(Rtf24.SelectionBackColor)
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectionBackColor2 = GetColor(Rtf25.SelectionBackColor)
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectionBackColor2 = GetColor(Rtf26.SelectionBackColor)
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectionBackColor2 = GetColor(Rtf27.SelectionBackColor)
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectionBackColor2 = GetColor(Rtf28.SelectionBackColor)
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectionBackColor2 = GetColor(Rtf29.SelectionBackColor)
                ElseIf Rtf30.Focused Then
                    Rtf30.SelectionBackColor2 = GetColor(Rtf30.SelectionBackColor)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionBackColor2 = GetColor(Rtf31.SelectionBackColor)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionBackColor2 = GetColor(Rtf32.SelectionBackColor)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionBackColor2 = GetColor(Rtf33.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 8 Then
                If Rtf34.Focused Then
                    Rtf34.SelectionBackColor2 = GetColor(Rtf34.SelectionBackColor)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionBackColor2 = GetColor(Rtf35.SelectionBackColor)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionBackColor2 = GetColor(Rtf36.SelectionBackColor)
                ElseIf Rtf37.Focused Then
                    Rtf37.SelectionBackColor2 = GetColor(Rtf37.SelectionBackColor)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionBackColor2 = GetColor(Rtf38.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 9 Then
                If Rtf39.Focused Then
                    Rtf39.SelectionBackColor2 = GetColor(Rtf39.SelectionBackColor)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionBackColor2 = GetColor(Rtf40.SelectionBackColor)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionBackColor2 = GetColor(Rtf41.SelectionBackColor)
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectionBackColor2 = GetColor(Rtf42.SelectionBackColor)
                ElseIf Rtf43.Focused Then
                    Rtf43.SelectionBackColor2 = GetColor(Rtf43.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 10 Then
                If Rtf44.Focused Then
                    Rtf44.SelectionBackColor2 = GetColor(Rtf44.SelectionBackColor)
                ElseIf Rtf45.Focused Then
                    Rtf45.SelectionBackColor2 = GetColor(Rtf45.SelectionBackColor)
                ElseIf Rtf46.Focused Then
                    Rtf46.SelectionBackColor2 = GetColor(Rtf46.SelectionBackColor)
                ElseIf Rtf47.Focused Then
                    Rtf47.SelectionBackColor2 = GetColor(Rtf47.SelectionBackColor)
                End If
            ElseIf tabConc.SelectedIndex = 11 Then
                ' Page 11 holds only Rtf48, the last numbered box, so it uses a single-line If
                ' like the rtfDoc branch.
                If Rtf48.Focused Then Rtf48.SelectionBackColor2 = GetColor(Rtf48.SelectionBackColor)
            End If
        Catch ex As Exception
        End Try
        ' The flag is lowered after the Try block, so it is reset whether the body ended normally
        ' or its exception was swallowed by the Catch.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Applies UnderlineStyle.DashDotDot to the selection in the focused box on the current tab. It
    ''' uses the same grouping of tabs and boxes as the highlight handler. An index outside 0 to 12,
    ''' or no focused box on that tab, changes nothing.
    ''' </summary>
    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        ' The flag is raised in the same way as in the highlight handler, but here there is no Try
        ' block around the body. If an assignment throws, the exception leaves the method before
        ' the reset statement runs.
        yStopCBOs = True
        ' The order of the tests (page 12 first, then 0 to 11) has no effect on the result,
        ' because SelectedIndex has exactly one value for each click.
        If tabConc.SelectedIndex = 12 Then
            If rtfDoc.Focused Then rtfDoc.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
        ElseIf tabConc.SelectedIndex = 0 Then
            ' The box tests are in the same order as the highlight handler's, so on any page the
            ' same box is picked for the same focus state.
            If Rtf1.Focused Then
                Rtf1.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf2.Focused Then
                Rtf2.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf3.Focused Then
                Rtf3.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            If Rtf5.Focused Then
                Rtf5.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            If Rtf7.Focused Then
                Rtf7.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf9.Focused Then
                Rtf9.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            If Rtf11.Focused Then
                Rtf11.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            If Rtf13.Focused Then
                Rtf13.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            If Rtf16.Focused Then
                Rtf16.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf17.Focused Then
                Rtf17.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            If Rtf21.Focused Then
                Rtf21.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf23.Focused Then
                Rtf23.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Page 7 again runs through ten boxes, Rtf24 to Rtf33. Only the one that currently has
            ' focus receives the dash-dot-dot underline.
            If Rtf24.Focused Then
                Rtf24.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf30.Focused Then
                Rtf30.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            If Rtf34.Focused Then
                Rtf34.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf37.Focused Then
                Rtf37.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            If Rtf39.Focused Then
                Rtf39.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf42.Focused Then
                Rtf42.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf43.Focused Then
                Rtf43.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            If Rtf44.Focused Then
                Rtf44.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf45.Focused Then
                Rtf45.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf46.Focused Then
                Rtf46.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            ElseIf Rtf47.Focused Then
                Rtf47.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' A single Focused test on Rtf48 covers page 11.
            If Rtf48.Focused Then Rtf48.SelectionUnderlineStyle = UnderlineStyle.DashDotDot
        End If
        ' The reset is the last statement, so it runs only when the whole chain finishes without
        ' throwing.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Applies UnderlineStyle.Wave to the selection in the focused box on the current page. It is
    ''' built the same way as the dash-dot-dot handler and differs only in the enum value it
    ''' assigns. An index outside 0 to 12, or a page where no listed box has focus, leaves every box
    ''' unchanged, and the flag is still raised and then lowered.
    ''' </summary>
    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
        ' The flag is set before the chain so that, for the whole assignment, yStopCBOs holds True
        ' for any code in the class that reads it.
        yStopCBOs = True
        ' Page 12 maps to rtfDoc alone. This is the same single-box case as in the other two
        ' handlers.
        If tabConc.SelectedIndex = 12 Then
            If rtfDoc.Focused Then rtfDoc.SelectionUnderlineStyle = UnderlineStyle.Wave
        ElseIf tabConc.SelectedIndex = 0 Then
            ' Page 0 checks Rtf1 to Rtf4 in order. Example: if Rtf4 has focus, the first three
            ' tests fail and the wave underline is applied to Rtf4's selection only.
            If Rtf1.Focused Then
                Rtf1.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf2.Focused Then
                Rtf2.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf3.Focused Then
                Rtf3.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            If Rtf5.Focused Then
                Rtf5.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            If Rtf7.Focused Then
                Rtf7.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf9.Focused Then
                Rtf9.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            If Rtf11.Focused Then
                Rtf11.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            If Rtf13.Focused Then
                Rtf13.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            If Rtf16.Focused Then
                Rtf16.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf17.Focused Then
                Rtf17.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            If Rtf21.Focused Then
                Rtf21.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf23.Focused Then
                Rtf23.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Page 7's ten-box chain, Rtf24 to Rtf33. This is the same range as in the other two
            ' handlers, which keeps all three buttons acting on the same box for a given focus.
            If Rtf24.Focused Then
                Rtf24.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf30.Focused Then
                Rtf30.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            If Rtf34.Focused Then
                Rtf34.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf37.Focused Then
                Rtf37.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            If Rtf39.Focused Then
                Rtf39.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf42.Focused Then
                Rtf42.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf43.Focused Then
                Rtf43.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            If Rtf44.Focused Then
                Rtf44.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf45.Focused Then
                Rtf45.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf46.Focused Then
                Rtf46.SelectionUnderlineStyle = UnderlineStyle.Wave
            ElseIf Rtf47.Focused Then
                Rtf47.SelectionUnderlineStyle = UnderlineStyle.Wave
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' Page 11 has only Rtf48, so the test either changes that one box or does nothing.
            If Rtf48.Focused Then Rtf48.SelectionUnderlineStyle = UnderlineStyle.Wave
        End If
        ' The flag is lowered last. Like the dash-dot-dot handler, this handler has no Catch, so
        ' the reset is reached only when no assignment throws.
        yStopCBOs = False
    End Sub

End Class
