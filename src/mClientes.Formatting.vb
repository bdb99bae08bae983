Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies a font from GetFont, given the current selection font, to the selected text of the
    ''' focused field on the active tab. A click changes at most one field, and none if focus is not
    ''' in a field of that tab.
    ''' </summary>
    Private Sub mnuFont_Click(sender As Object, e As EventArgs) Handles mnuFont.Click
        ' The flag is raised before any field is tested or formatted, so it is already set during
        ' GetFont and the assignment.
        yStopCBOs = True
        ' Only the dispatch sits inside the Try. A throw from a Focused test, from GetFont or from
        ' a SelectionFont2 assignment ends the dispatch at that point. Since at most one
        ' assignment runs per click, a throw cannot leave some fields formatted and others
        ' untouched.
        Try
            ' Tabs are matched by position. Tab 0 holds Rtf1–Rtf2, 1 holds Rtf3–Rtf8, 2 holds
            ' Rtf9–Rtf10, 3 holds Rtf11–Rtf16, 4 holds Rtf17–Rtf22, 5 holds Rtf23–Rtf29, 6 holds
            ' Rtf30–Rtf36, 7 holds Rtf37–Rtf42, and 8 holds rtfDoc. Reordering or inserting a tab
            ' page shifts these numbers and sends the command to another group of fields. A
            ' SelectedIndex of -1, or of anything above 8, matches no branch and the click does
            ' nothing.
            If tabCliente.SelectedIndex = 8 Then
                ' Focused is read when the menu is clicked, so this relies on the click leaving
                ' keyboard focus in the field. If focus is on any other control, nothing is
                ' formatted.
                If rtfDoc.Focused Then rtfDoc.SelectionFont2 = GetFont(rtfDoc.SelectionFont)
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' ElseIf stops at the first focused field, and only one control holds focus at a
                ' time, so no two fields are formatted by one click.
                If Rtf1.Focused Then
                    ' The result goes to SelectionFont2, not SelectionFont. Every branch uses the
                    ' same property, so every field takes the font in the same way.
                    Rtf1.SelectionFont2 = GetFont(Rtf1.SelectionFont)
                ElseIf Rtf2.Focused Then
                    ' This is reached only when Rtf1 is not focused. If neither field on tab 0 has
                    ' focus, the branch ends without calling GetFont.
                    Rtf2.SelectionFont2 = GetFont(Rtf2.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 tests six fields in order from Rtf3 to Rtf8. The order only decides how
                ' many Focused reads happen before the match. With focus in Rtf7, five tests run
                ' and the test for Rtf8 is skipped.
                If Rtf3.Focused Then
                    ' The font is written right after GetFont returns, inside the same Try. If
                    ' GetFont throws, the assignment is skipped and Rtf3 keeps its current
                    ' formatting.
                    Rtf3.SelectionFont2 = GetFont(Rtf3.SelectionFont)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionFont2 = GetFont(Rtf4.SelectionFont)
                ElseIf Rtf5.Focused Then
                    Rtf5.SelectionFont2 = GetFont(Rtf5.SelectionFont)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionFont2 = GetFont(Rtf6.SelectionFont)
                ElseIf Rtf7.Focused Then
                    Rtf7.SelectionFont2 = GetFont(Rtf7.SelectionFont)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionFont2 = GetFont(Rtf8.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 has only Rtf9 and Rtf10. A field added to this page needs its own ElseIf
                ' here and in the other two handlers, or all three commands skip it without
                ' notice.
                If Rtf9.Focused Then
                    Rtf9.SelectionFont2 = GetFont(Rtf9.SelectionFont)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionFont2 = GetFont(Rtf10.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 maps to Rtf11 through Rtf16, continuing the numbering where tab 2 stopped
                ' at Rtf10. Field numbers therefore rise in tab order across the whole form.
                If Rtf11.Focused Then
                    Rtf11.SelectionFont2 = GetFont(Rtf11.SelectionFont)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionFont2 = GetFont(Rtf12.SelectionFont)
                ElseIf Rtf13.Focused Then
                    Rtf13.SelectionFont2 = GetFont(Rtf13.SelectionFont)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionFont2 = GetFont(Rtf14.SelectionFont)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionFont2 = GetFont(Rtf15.SelectionFont)
                ElseIf Rtf16.Focused Then
                    Rtf16.SelectionFont2 = GetFont(Rtf16.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf17 through Rtf22. Each branch passes a field's own SelectionFont
                ' to GetFont and writes the result back to that same field, so the value handed in
                ' and the target are always the same control.
                If Rtf17.Focused Then
                    Rtf17.SelectionFont2 = GetFont(Rtf17.SelectionFont)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionFont2 = GetFont(Rtf18.SelectionFont)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionFont2 = GetFont(Rtf19.SelectionFont)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionFont2 = GetFont(Rtf20.SelectionFont)
                ElseIf Rtf21.Focused Then
                    Rtf21.SelectionFont2 = GetFont(Rtf21.SelectionFont)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionFont2 = GetFont(Rtf22.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 has seven fields, Rtf23 through Rtf29, one more than tabs 1, 3, 4 and 7.
                ' With focus in Rtf29, all seven Focused tests run before the assignment.
                If Rtf23.Focused Then
                    Rtf23.SelectionFont2 = GetFont(Rtf23.SelectionFont)
                ElseIf Rtf24.Focused Then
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
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 also has seven fields, Rtf30 through Rtf36, tested in ascending order.
                If Rtf30.Focused Then
                    Rtf30.SelectionFont2 = GetFont(Rtf30.SelectionFont)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionFont2 = GetFont(Rtf31.SelectionFont)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionFont2 = GetFont(Rtf32.SelectionFont)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionFont2 = GetFont(Rtf33.SelectionFont)
                ElseIf Rtf34.Focused Then
                    Rtf34.SelectionFont2 = GetFont(Rtf34.SelectionFont)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionFont2 = GetFont(Rtf35.SelectionFont)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionFont2 = GetFont(Rtf36.SelectionFont)
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 ends the numbered fields at Rtf42. The eight numbered tabs together hold
                ' 2+6+2+6+6+7+7+6 = 42 fields, and rtfDoc on tab 8 is outside that count.
                If Rtf37.Focused Then
                    Rtf37.SelectionFont2 = GetFont(Rtf37.SelectionFont)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionFont2 = GetFont(Rtf38.SelectionFont)
                ElseIf Rtf39.Focused Then
                    Rtf39.SelectionFont2 = GetFont(Rtf39.SelectionFont)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionFont2 = GetFont(Rtf40.SelectionFont)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionFont2 = GetFont(Rtf41.SelectionFont)
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectionFont2 = GetFont(Rtf42.SelectionFont)
                End If
            End If
        Catch ex As Exception
            'nothing to do
        End Try

        ' This runs whether or not the formatting threw, because every Exception is caught above.
        ' A failure in GetFont or in the assignment is dropped without notice.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Same tab and field dispatch as mnuFont_Click. It applies a highlight colour from GetColor,
    ''' given the current selection back colour, through SelectionBackColor2.
    ''' </summary>
    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
        ' The flag is set before GetColor runs and cleared after the catch-all, as in
        ' mnuFont_Click.
        yStopCBOs = True

        ' The Try covers both GetColor and the SelectionBackColor2 assignment. Whatever either of
        ' them throws is swallowed by the empty Catch, so a failed colour change looks the same to
        ' the user as a click that changed nothing.
        Try
            ' The branch layout matches mnuFont_Click and estiloTacaPonto_Click, so all three
            ' commands reach the same fields for the same tab.
            If tabCliente.SelectedIndex = 8 Then
                ' Only the focused rtfDoc is changed; if focus is elsewhere on tab 8, the click
                ' does nothing.
                If rtfDoc.Focused Then rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' On tab 0, GetColor receives the focused field's own SelectionBackColor, so the
                ' colour the selection already has is the value passed in.
                If Rtf1.Focused Then
                    ' The returned colour is written straight back to Rtf1. No check on the value
                    ' happens in this handler, so whatever GetColor returns is applied.
                    Rtf1.SelectionBackColor2 = GetColor(Rtf1.SelectionBackColor)
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectionBackColor2 = GetColor(Rtf2.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 covers six fields, Rtf3 to Rtf8, tested in the same order as in
                ' mnuFont_Click.
                If Rtf3.Focused Then
                    Rtf3.SelectionBackColor2 = GetColor(Rtf3.SelectionBackColor)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionBackColor2 = GetColor(Rtf4.SelectionBackColor)
                ElseIf Rtf5.Focused Then
                    Rtf5.SelectionBackColor2 = GetColor(Rtf5.SelectionBackColor)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionBackColor2 = GetColor(Rtf6.SelectionBackColor)
                ElseIf Rtf7.Focused Then
                    Rtf7.SelectionBackColor2 = GetColor(Rtf7.SelectionBackColor)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionBackColor2 = GetColor(Rtf8.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf9 and Rtf10. If neither is focused, GetColor is not called and
                ' the highlight is left as it was.
                If Rtf9.Focused Then
                    Rtf9.SelectionBackColor2 = GetColor(Rtf9.SelectionBackColor)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionBackColor2 = GetColor(Rtf10.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 to Rtf16. Each branch reads and writes the same control, so a
                ' colour is never read from one field and applied to another.
                If Rtf11.Focused Then
                    Rtf11.SelectionBackColor2 = GetColor(Rtf11.SelectionBackColor)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionBackColor2 = GetColor(Rtf12.SelectionBackColor)
                ElseIf Rtf13.Focused Then
                    Rtf13.SelectionBackColor2 = GetColor(Rtf13.SelectionBackColor)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionBackColor2 = GetColor(Rtf14.SelectionBackColor)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionBackColor2 = GetColor(Rtf15.SelectionBackColor)
                ElseIf Rtf16.Focused Then
                    Rtf16.SelectionBackColor2 = GetColor(Rtf16.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf17 to Rtf22, in the same sequence as the font command.
                If Rtf17.Focused Then
                    Rtf17.SelectionBackColor2 = GetColor(Rtf17.SelectionBackColor)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionBackColor2 = GetColor(Rtf18.SelectionBackColor)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionBackColor2 = GetColor(Rtf19.SelectionBackColor)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionBackColor2 = GetColor(Rtf20.SelectionBackColor)
                ElseIf Rtf21.Focused Then
                    Rtf21.SelectionBackColor2 = GetColor(Rtf21.SelectionBackColor)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionBackColor2 = GetColor(Rtf22.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf23 to Rtf29, the first seven-field group. With focus in Rtf26,
                ' four Focused tests run and the highlight goes only to Rtf26.
                If Rtf23.Focused Then
                    Rtf23.SelectionBackColor2 = GetColor(Rtf23.SelectionBackColor)
                ElseIf Rtf24.Focused Then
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
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf30 to Rtf36, the other seven-field group.
                If Rtf30.Focused Then
                    Rtf30.SelectionBackColor2 = GetColor(Rtf30.SelectionBackColor)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionBackColor2 = GetColor(Rtf31.SelectionBackColor)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionBackColor2 = GetColor(Rtf32.SelectionBackColor)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionBackColor2 = GetColor(Rtf33.SelectionBackColor)
                ElseIf Rtf34.Focused Then
                    Rtf34.SelectionBackColor2 = GetColor(Rtf34.SelectionBackColor)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionBackColor2 = GetColor(Rtf35.SelectionBackColor)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionBackColor2 = GetColor(Rtf36.SelectionBackColor)
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 covers Rtf37 to Rtf42. A SelectedIndex other than 0 to 8 skips every
                ' branch, and only the flag reset below runs.
                If Rtf37.Focused Then
                    Rtf37.SelectionBackColor2 = GetColor(Rtf37.SelectionBackColor)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionBackColor2 = GetColor(Rtf38.SelectionBackColor)
                ElseIf Rtf39.Focused Then
                    Rtf39.SelectionBackColor2 = GetColor(Rtf39.SelectionBackColor)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionBackColor2 = GetColor(Rtf40.SelectionBackColor)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionBackColor2 = GetColor(Rtf41.SelectionBackColor)
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectionBackColor2 = GetColor(Rtf42.SelectionBackColor)
                End If
            End If
        Catch ex As Exception
            'nothing to do
        End Try

        ' This line sits after End Try, so it runs both when the highlight was applied and when an
        ' exception was swallowed above. Moving it inside the Try would skip it whenever GetColor
        ' or the assignment throws.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Sets a dash-dot-dot underline on the selection of the focused field on the active tab. There
    ''' is no value to choose and no helper call; the tab-to-field mapping is the same as in the
    ''' other two commands.
    ''' </summary>
    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        ' No Try wraps this handler's dispatch. The final reset runs only when every Focused test
        ' and the underline assignment return normally.
        yStopCBOs = True

        ' Me.tabCliente is the same control that the other handlers read as tabCliente. Tab 8 is
        ' again tested first. SelectedIndex has a single value, so the order of these tests never
        ' changes which branch runs.
        If Me.tabCliente.SelectedIndex = 8 Then
            ' The current underline of the selection is not read, so every click writes DashDotDot
            ' again, whatever style was there before.
            If rtfDoc.Focused Then rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
        ElseIf Me.tabCliente.SelectedIndex = 0 Then
            ' The value written is a fixed member of caSharp.ExtendedRichTextBox.UnderlineStyle.
            ' The assignment therefore compiles only because Rtf1 and Rtf2 expose a
            ' SelectionUnderlineStyle of that enum type.
            If Rtf1.Focused Then
                ' No helper is called before the write, so nothing here can replace the style. The
                ' same constant reaches the selection on every click.
                Rtf1.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf2.Focused Then
                Rtf2.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 1 Then
            ' Tab 1 covers Rtf3 to Rtf8. With focus in Rtf8, all six tests run and only Rtf8 is
            ' underlined.
            If Rtf3.Focused Then
                Rtf3.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf4.Focused Then
                Rtf4.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf5.Focused Then
                Rtf5.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf6.Focused Then
                Rtf6.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf7.Focused Then
                Rtf7.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf8.Focused Then
                Rtf8.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 2 Then
            ' Tab 2 covers Rtf9 and Rtf10. With focus elsewhere on this tab, neither assignment
            ' runs.
            If Rtf9.Focused Then
                Rtf9.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf10.Focused Then
                Rtf10.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 3 Then
            ' Tab 3 covers Rtf11 to Rtf16, in the same order as the font and colour commands.
            If Rtf11.Focused Then
                Rtf11.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf12.Focused Then
                Rtf12.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf13.Focused Then
                Rtf13.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf14.Focused Then
                Rtf14.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf15.Focused Then
                Rtf15.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf16.Focused Then
                Rtf16.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 4 Then
            ' Tab 4 covers Rtf17 to Rtf22. An empty selection still receives the assignment. What
            ' it then affects is decided by the control, not by this handler.
            If Rtf17.Focused Then
                Rtf17.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf18.Focused Then
                Rtf18.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf19.Focused Then
                Rtf19.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf20.Focused Then
                Rtf20.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf21.Focused Then
                Rtf21.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf22.Focused Then
                Rtf22.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 5 Then
            ' Tab 5 covers Rtf23 to Rtf29, the seven-field group that ends one number below tab
            ' 6's first field.
            If Rtf23.Focused Then
                Rtf23.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf24.Focused Then
                Rtf24.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf25.Focused Then
                Rtf25.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf26.Focused Then
                Rtf26.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf27.Focused Then
                Rtf27.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf28.Focused Then
                Rtf28.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf29.Focused Then
                Rtf29.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 6 Then
            ' Tab 6 covers Rtf30 to Rtf36. With focus in Rtf33, four tests run before the write.
            If Rtf30.Focused Then
                Rtf30.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf31.Focused Then
                Rtf31.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf32.Focused Then
                Rtf32.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf33.Focused Then
                Rtf33.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf34.Focused Then
                Rtf34.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf35.Focused Then
                Rtf35.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf36.Focused Then
                Rtf36.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        ElseIf Me.tabCliente.SelectedIndex = 7 Then
            ' Tab 7 covers Rtf37 to Rtf42. This branch must stay in step with the same branch in
            ' mnuFont_Click and corDestaque_Click, or the three commands would reach different
            ' fields on this tab.
            If Rtf37.Focused Then
                Rtf37.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf38.Focused Then
                Rtf38.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf39.Focused Then
                Rtf39.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf40.Focused Then
                Rtf40.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf41.Focused Then
                Rtf41.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            ElseIf Rtf42.Focused Then
                ' Rtf42 is the last numbered field. A click with focus there runs all six Focused
                ' tests on tab 7 before the style is written.
                Rtf42.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
            End If
        End If

        ' The flag is cleared here after at most one field has been underlined.
        yStopCBOs = False
    End Sub

End Class
