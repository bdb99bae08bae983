Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports caSharp
Imports caBasic


Partial Public Class mConcorrente
    Inherits Form

    ''' <summary>
    ''' Toggles italic on the selection of the one rich text box that has focus on the selected tab
    ''' of tabConc, then sets btnItalic.Checked to the new state. Each tab index maps to a fixed set
    ''' of boxes: 12 to rtfDoc, 0 to Rtf1 to Rtf4, 1 to Rtf5 and Rtf6, then consecutive runs up to
    ''' 11, which has only Rtf48. If no listed box on the selected tab has focus, or the index is
    ''' outside 0 to 12, nothing changes and btnItalic keeps its previous checked state.
    ''' </summary>
    Private Sub btnItalic_Click(sender As Object, e As EventArgs) _
    Handles btnItalic.Click
        ' yStopCBOs stays True for the whole toggle and is reset only at the end of the method, so
        ' any code that reads it while SelectionCharStyle is being written sees True. It is raised
        ' before the Try, so it is already True when the first style access runs.
        yStopCBOs = True
        ' The Catch below is empty. Any exception raised while reading or writing a style is
        ' dropped, the method returns normally, and control still reaches the reset of yStopCBOs
        ' at the end. Nothing is reported to the user and nothing already changed is rolled back.
        Try
            ' Index 12 is tested first, but the tests cannot overlap because SelectedIndex holds
            ' one value, so reordering them changes nothing. SelectedIndex is -1 when no tab is
            ' selected, which matches no branch.
            If tabConc.SelectedIndex = 12 Then
                ' Focus is read when the click arrives, so this only works while clicking the
                ' button leaves focus on the text box. A box without focus is never touched, even
                ' if it shows a selection.
                If rtfDoc.Focused Then
                    ' The current italic flag decides the direction: True turns italic off,
                    ' anything else turns it on. The comparison with True gives the same result as
                    ' testing Italic directly.
                    If (rtfDoc.SelectionCharStyle.Italic = True) Then
                        ' The button's checked state is set before the style is written. If the
                        ' write below throws, the exception is swallowed and the button shows the
                        ' new state while the text keeps the old one.
                        btnItalic.Checked = False
                        ' Starting from the selection's current style keeps every other character
                        ' attribute as it is, so only Italic differs in what is written back.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' Only the Italic member of the local style changes here. The other
                        ' members keep the values read from rtfDoc on the line above, and the box
                        ' sees nothing until the assignment below runs.
                        style.Italic = False
                        ' The edited style is assigned back through SelectionCharStyle to apply it
                        ' to the selection. This assignment must come after the Italic change
                        ' above.
                        rtfDoc.SelectionCharStyle = style
                    Else
                        ' Reached when Italic is False. The button is checked to match the italic
                        ' that is about to be applied.
                        btnItalic.Checked = True
                        ' SelectionCharStyle is read again here instead of reusing the value the
                        ' If tested, so the style written back comes from this second read. The
                        ' only statement between the two reads sets btnItalic.Checked.
                        Dim style As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' This mirrors the False arm. One click on a non-italic rtfDoc selection
                        ' leaves both the selection and btnItalic italic-on, and a second click
                        ' finds True and reverses both.
                        style.Italic = True
                        ' After this assignment nothing more runs for rtfDoc. Control leaves every
                        ' If and goes straight to the reset of yStopCBOs.
                        rtfDoc.SelectionCharStyle = style
                    End If
                End If

            ElseIf tabConc.SelectedIndex = 0 Then
                ' Tab 0 holds four boxes, tested as Rtf2, Rtf3, Rtf4 and then Rtf1. Only one
                ' control has focus at a time, so this order does not change which box is edited.
                ' Each branch below repeats the same read, flip and write-back steps for its own
                ' box.
                If Rtf2.Focused Then
                    ' Reached only when SelectedIndex is 0 and Rtf2 has focus. Example: the
                    ' selection reads Italic True, so btnItalic is unchecked and a style with
                    ' Italic False is written back. The next click on the same selection takes the
                    ' Else arm.
                    If (Rtf2.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Italic = False
                        ' The box written here must be the box read two lines up. When a block is
                        ' copied for another box, every Rtf2 reference in it has to change
                        ' together, or one box's style is applied to another box's selection.
                        Rtf2.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        ' Each arm declares its own style variable. The If and Else arms are
                        ' separate blocks, so the repeated name is legal and neither value
                        ' outlives End If.
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        style.Italic = True
                        Rtf2.SelectionCharStyle = style
                    End If
                ElseIf Rtf3.Focused Then
                    ' Rtf3 is tested only after Rtf2 is found unfocused. Whenever this read
                    ' succeeds, btnItalic ends opposite to the value it returns, because each arm
                    ' sets Checked before any later step can fail.
                    If (Rtf3.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        style.Italic = False
                        Rtf3.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        style.Italic = True
                        Rtf3.SelectionCharStyle = style
                    End If
                ElseIf Rtf4.Focused Then
                    ' With Rtf4 focused and a selection that does not read Italic True, the Else
                    ' arm runs: btnItalic is checked, the style is read again, Italic is set True
                    ' and the result is assigned back to Rtf4.
                    If (Rtf4.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        style.Italic = False
                        Rtf4.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        style.Italic = True
                        Rtf4.SelectionCharStyle = style
                    End If
                ElseIf Rtf1.Focused Then
                    ' Rtf1 is the last box tried on tab 0. If focus is on any control other than
                    ' these four, the inner chain falls through with no branch taken, so neither
                    ' the text nor btnItalic changes.
                    If (Rtf1.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Italic = False
                        Rtf1.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        ' Both arms assign SelectionCharStyle exactly once, so a click makes at
                        ' most one style write, to one box, whichever tab is selected.
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        style.Italic = True
                        ' After this write, Rtf1's selection and btnItalic both show italic on. No
                        ' other box on tab 0 has had its style read or written during the click.
                        Rtf1.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 1 Then
                ' Tab 1 covers Rtf5 and Rtf6 only.
                If Rtf5.Focused Then
                    ' Tab 1 example: Rtf5 focused with an italic selection gives Checked False and
                    ' a write of Italic False to Rtf5. Rtf6 is not examined, because the ElseIf
                    ' stops at the first focused box.
                    If (Rtf5.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Italic = False
                        Rtf5.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        style.Italic = True
                        Rtf5.SelectionCharStyle = style
                    End If
                ElseIf Rtf6.Focused Then
                    ' Rtf6 is reached only when Rtf5 lacks focus. Its two arms are the same read,
                    ' flip and write-back steps, aimed at Rtf6 alone.
                    If (Rtf6.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        style.Italic = False
                        Rtf6.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        style.Italic = True
                        Rtf6.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf7 to Rtf10.
                If Rtf7.Focused Then
                    ' On tab 2 the four boxes are tried in number order, Rtf7 first. A focused
                    ' Rtf7 whose selection reads Italic True ends unchecked and non-italic after
                    ' this arm.
                    If (Rtf7.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Italic = False
                        Rtf7.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        style.Italic = True
                        Rtf7.SelectionCharStyle = style
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 is tested only after Rtf7.Focused returned False. The Italic read
                    ' inside this If is the first access to Rtf8's style during the click.
                    If (Rtf8.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Italic = False
                        Rtf8.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        style.Italic = True
                        Rtf8.SelectionCharStyle = style
                    End If
                ElseIf Rtf9.Focused Then
                    ' For Rtf9 the direction comes from its own selection, not from btnItalic's
                    ' current checked state. A button that is out of step with the text ends up
                    ' matching the new text state after this click.
                    If (Rtf9.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Italic = False
                        Rtf9.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        style.Italic = True
                        Rtf9.SelectionCharStyle = style
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is the last box on tab 2. With focus elsewhere on that tab, the chain
                    ' ends without entering either arm.
                    If (Rtf10.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Italic = False
                        ' With tab 2 selected and Rtf10 focused, this is the only style write of
                        ' the click. Rtf7 to Rtf9 were checked for focus, but their styles were
                        ' never read.
                        Rtf10.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        style.Italic = True
                        Rtf10.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 and Rtf12.
                If Rtf11.Focused Then
                    ' Tab 3 holds two boxes. Example: Rtf11 is focused and its selection is not
                    ' italic, so the Else arm checks btnItalic and writes a style with Italic True
                    ' to Rtf11.
                    If (Rtf11.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Italic = False
                        Rtf11.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        style.Italic = True
                        Rtf11.SelectionCharStyle = style
                    End If
                ElseIf Rtf12.Focused Then
                    ' Rtf12 is tried only when Rtf11 lacks focus. Either arm reads Rtf12's style
                    ' twice, once to test it and once to build the value written.
                    If (Rtf12.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Italic = False
                        Rtf12.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        style.Italic = True
                        Rtf12.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf13 to Rtf15.
                If Rtf13.Focused Then
                    ' Tab 4 starts with Rtf13. The comparison result alone picks the arm, so
                    ' repeated clicks on an unchanged selection alternate between the False and
                    ' True writes, as long as each write takes effect.
                    If (Rtf13.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Italic = False
                        Rtf13.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        style.Italic = True
                        Rtf13.SelectionCharStyle = style
                    End If
                ElseIf Rtf14.Focused Then
                    ' Rtf14, the middle box on tab 4, takes the same steps. Its block is
                    ' independent of the Rtf13 and Rtf15 blocks, so editing one leaves the others
                    ' as they are.
                    If (Rtf14.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Italic = False
                        Rtf14.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        style.Italic = True
                        Rtf14.SelectionCharStyle = style
                    End If
                ElseIf Rtf15.Focused Then
                    ' Rtf15 closes tab 4. None of its statements run unless SelectedIndex is
                    ' exactly 4 when the click is handled.
                    If (Rtf15.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Italic = False
                        Rtf15.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        style.Italic = True
                        ' Rtf13 and Rtf14 were only asked for focus before this write, so their
                        ' selections keep whatever style they had.
                        Rtf15.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' Tab 5 covers five boxes, tried from Rtf16 upward. Example: Rtf16 focused
                    ' with an italic selection unchecks btnItalic and writes Italic False back to
                    ' Rtf16.
                    If (Rtf16.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Italic = False
                        Rtf16.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        style.Italic = True
                        Rtf16.SelectionCharStyle = style
                    End If
                ElseIf Rtf17.Focused Then
                    ' Rtf17's block is entered only after Rtf16.Focused is False. The button state
                    ' set inside it reflects Rtf17's selection, not any other box's.
                    If (Rtf17.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Italic = False
                        Rtf17.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        style.Italic = True
                        Rtf17.SelectionCharStyle = style
                    End If
                ElseIf Rtf18.Focused Then
                    ' If Rtf18 shows a selection while another tab 5 box holds focus, that other
                    ' box is the one edited. Rtf18 changes only when it is the focused control.
                    If (Rtf18.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Italic = False
                        Rtf18.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        style.Italic = True
                        Rtf18.SelectionCharStyle = style
                    End If
                ElseIf Rtf19.Focused Then
                    ' Rtf19 example: its selection reads Italic False, so btnItalic becomes
                    ' checked before the second read, and the write sets Italic True on Rtf19's
                    ' selection.
                    If (Rtf19.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Italic = False
                        Rtf19.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        style.Italic = True
                        Rtf19.SelectionCharStyle = style
                    End If
                ElseIf Rtf20.Focused Then
                    ' Rtf20 is the last of tab 5's five boxes. Focus anywhere else on that tab
                    ' leaves both the text and the button as they were.
                    If (Rtf20.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Italic = False
                        Rtf20.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        style.Italic = True
                        ' The Italic True written here equals the value btnItalic was set to three
                        ' lines up, so the two agree once the write succeeds.
                        Rtf20.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf21 to Rtf23.
                If Rtf21.Focused Then
                    ' Tab 6 holds Rtf21 to Rtf23, tried in that order. A focused Rtf21 goes
                    ' through the same sequence of two reads and one write as every other box.
                    If (Rtf21.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Italic = False
                        Rtf21.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        style.Italic = True
                        Rtf21.SelectionCharStyle = style
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 is reached only when Rtf21 lacks focus. Its two arms differ only in
                    ' the Boolean written to Checked and to Italic, and within each arm those two
                    ' values match.
                    If (Rtf22.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Italic = False
                        Rtf22.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        style.Italic = True
                        Rtf22.SelectionCharStyle = style
                    End If
                ElseIf Rtf23.Focused Then
                    ' Rtf23 ends tab 6's chain. With SelectedIndex 6 and focus elsewhere, the
                    ' click does nothing beyond raising and clearing yStopCBOs.
                    If (Rtf23.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Italic = False
                        Rtf23.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        style.Italic = True
                        Rtf23.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 has the longest chain, Rtf24 to Rtf33. A box added to any tab needs its
                ' own branch under that tab's index, or this button has no effect on it.
                If Rtf24.Focused Then
                    ' Tab 7 is tried in order from Rtf24 to Rtf33. Example: Rtf24 focused with an
                    ' italic selection ends with btnItalic unchecked and Italic False written
                    ' back, and the nine later tests are skipped.
                    If (Rtf24.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Italic = False
                        Rtf24.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        style.Italic = True
                        Rtf24.SelectionCharStyle = style
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 is tested only after Rtf24.Focused is False. A focused box late in
                    ' this tab's chain therefore costs up to ten Focused reads before its arm
                    ' runs.
                    If (Rtf25.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Italic = False
                        Rtf25.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        style.Italic = True
                        Rtf25.SelectionCharStyle = style
                    End If
                ElseIf Rtf26.Focused Then
                    ' Rtf26 follows the same pattern. Its style variable is local to whichever arm
                    ' runs and is dropped at End If.
                    If (Rtf26.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Italic = False
                        Rtf26.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        style.Italic = True
                        Rtf26.SelectionCharStyle = style
                    End If
                ElseIf Rtf27.Focused Then
                    ' Rtf27: when its selection reads Italic True, the If arm runs and btnItalic
                    ' is unchecked before the style is read a second time for writing.
                    If (Rtf27.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Italic = False
                        Rtf27.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        style.Italic = True
                        Rtf27.SelectionCharStyle = style
                    End If
                ElseIf Rtf28.Focused Then
                    ' Rtf28 sits midway in tab 7. Reordering these ElseIf tests would not change
                    ' which box is edited, only how many Focused checks run first.
                    If (Rtf28.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Italic = False
                        Rtf28.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        style.Italic = True
                        ' Only Rtf28's style is rewritten here. The other nine boxes on tab 7 were
                        ' at most asked for focus.
                        Rtf28.SelectionCharStyle = style
                    End If
                ElseIf Rtf29.Focused Then
                    ' Rtf29 example: the selection is not italic, so the Else arm runs, btnItalic
                    ' is checked, and a style with Italic True is assigned to Rtf29.
                    If (Rtf29.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Italic = False
                        Rtf29.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        style.Italic = True
                        Rtf29.SelectionCharStyle = style
                    End If
                ElseIf Rtf30.Focused Then
                    ' For Rtf30, the Italic read inside this If is the only value that chooses the
                    ' arm. btnItalic.Checked is written but never read anywhere in this method.
                    If (Rtf30.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Italic = False
                        Rtf30.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        style.Italic = True
                        Rtf30.SelectionCharStyle = style
                    End If
                ElseIf Rtf31.Focused Then
                    ' Rtf31's block, like the others, writes SelectionCharStyle once and Checked
                    ' once per click.
                    If (Rtf31.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Italic = False
                        Rtf31.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        style.Italic = True
                        Rtf31.SelectionCharStyle = style
                    End If
                ElseIf Rtf32.Focused Then
                    ' Rtf32 is the ninth box tested on tab 7. It is reached only when Rtf24
                    ' through Rtf31 all lack focus.
                    If (Rtf32.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Italic = False
                        Rtf32.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        style.Italic = True
                        Rtf32.SelectionCharStyle = style
                    End If
                ElseIf Rtf33.Focused Then
                    ' Rtf33 ends tab 7's chain. Focus on any control not listed for this tab
                    ' leaves the click with no visible effect.
                    If (Rtf33.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Italic = False
                        Rtf33.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        style.Italic = True
                        Rtf33.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 8 Then
                ' Tab 8 covers Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' Tab 8 starts with Rtf34. Example: a selection reading Italic True unchecks
                    ' btnItalic and writes Italic False to Rtf34, and a later click on that same
                    ' selection takes the Else arm.
                    If (Rtf34.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Italic = False
                        Rtf34.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        style.Italic = True
                        Rtf34.SelectionCharStyle = style
                    End If
                ElseIf Rtf35.Focused Then
                    ' Rtf35 is reached only when Rtf34 lacks focus. Its style is read in the test
                    ' and again in whichever arm runs.
                    If (Rtf35.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Italic = False
                        Rtf35.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        style.Italic = True
                        Rtf35.SelectionCharStyle = style
                    End If
                ElseIf Rtf36.Focused Then
                    ' With Rtf36 focused, a failure in the read inside this If leaves the button
                    ' unchanged. A failure in the later read or in the write leaves the button
                    ' already flipped.
                    If (Rtf36.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Italic = False
                        Rtf36.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        style.Italic = True
                        Rtf36.SelectionCharStyle = style
                    End If
                ElseIf Rtf37.Focused Then
                    ' Rtf37 follows the same steps. Its Else arm is reached for any selection
                    ' whose Italic does not compare equal to True.
                    If (Rtf37.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Italic = False
                        Rtf37.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        style.Italic = True
                        Rtf37.SelectionCharStyle = style
                    End If
                ElseIf Rtf38.Focused Then
                    ' Rtf38 closes tab 8's five boxes. With focus elsewhere, the chain ends
                    ' without a write.
                    If (Rtf38.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Italic = False
                        Rtf38.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        style.Italic = True
                        ' This write is the last statement reachable on tab 8. After it, control
                        ' passes to End Try.
                        Rtf38.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 9 Then
                ' Tab 9 covers Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' Tab 9 begins with Rtf39. Example: Rtf39 is focused and its selection is not
                    ' italic, so btnItalic is checked and Italic True is assigned back to Rtf39.
                    If (Rtf39.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Italic = False
                        Rtf39.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        style.Italic = True
                        Rtf39.SelectionCharStyle = style
                    End If
                ElseIf Rtf40.Focused Then
                    ' Rtf40 is tested only after Rtf39.Focused is False. The arm it takes depends
                    ' only on Rtf40's own selection.
                    If (Rtf40.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Italic = False
                        Rtf40.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        style.Italic = True
                        Rtf40.SelectionCharStyle = style
                    End If
                ElseIf Rtf41.Focused Then
                    ' Rtf41 is the third box tried on tab 9. As for every box, its arms run while
                    ' yStopCBOs is still True.
                    If (Rtf41.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Italic = False
                        Rtf41.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        style.Italic = True
                        Rtf41.SelectionCharStyle = style
                    End If
                ElseIf Rtf42.Focused Then
                    ' Rtf42 example: the selection reads Italic True, so Checked becomes False and
                    ' the style written back to Rtf42 has Italic False.
                    If (Rtf42.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Italic = False
                        Rtf42.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        style.Italic = True
                        Rtf42.SelectionCharStyle = style
                    End If
                ElseIf Rtf43.Focused Then
                    ' Rtf43 ends tab 9. SelectedIndex 9 with focus outside these five boxes leaves
                    ' both text and button unchanged.
                    If (Rtf43.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Italic = False
                        Rtf43.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf43.SelectionCharStyle
                        style.Italic = True
                        ' When this write succeeds, Rtf43's selection reads Italic True and
                        ' btnItalic is checked, so the next click on it takes the If arm.
                        Rtf43.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 10 Then
                ' Tab 10 covers Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' Tab 10 has four boxes, starting with Rtf44. A focused Rtf44 with a
                    ' non-italic selection ends with btnItalic checked and Italic True written
                    ' back.
                    If (Rtf44.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Italic = False
                        Rtf44.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf44.SelectionCharStyle
                        style.Italic = True
                        Rtf44.SelectionCharStyle = style
                    End If
                ElseIf Rtf45.Focused Then
                    ' Rtf45 is tried only when Rtf44 lacks focus. Its block reads and writes no
                    ' other box.
                    If (Rtf45.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Italic = False
                        Rtf45.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf45.SelectionCharStyle
                        style.Italic = True
                        Rtf45.SelectionCharStyle = style
                    End If
                ElseIf Rtf46.Focused Then
                    ' Rtf46 follows the same two reads and one write. The style built in one arm
                    ' is never visible to the other.
                    If (Rtf46.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Italic = False
                        Rtf46.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf46.SelectionCharStyle
                        style.Italic = True
                        Rtf46.SelectionCharStyle = style
                    End If
                ElseIf Rtf47.Focused Then
                    ' Rtf47 closes tab 10's chain. Because tab 11 has its own ElseIf, Rtf48 is
                    ' never examined when SelectedIndex is 10.
                    If (Rtf47.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Italic = False
                        Rtf47.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf47.SelectionCharStyle
                        style.Italic = True
                        ' This is the only write on tab 10 that sets Italic True for Rtf47. Rtf44
                        ' to Rtf46 were only checked for focus on the way here.
                        Rtf47.SelectionCharStyle = style
                    End If
                End If
            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 has a single box, Rtf48. Focus on any other control on this tab leaves
                ' both the text and the button unchanged.
                If Rtf48.Focused Then
                    ' Rtf48 is the only box reachable with SelectedIndex 11. An italic selection
                    ' there unchecks btnItalic and gets Italic False, and a non-italic one checks
                    ' the button and gets Italic True. This is the last index test, so index 13 or
                    ' higher matches nothing.
                    If (Rtf48.SelectionCharStyle.Italic = True) Then
                        btnItalic.Checked = False
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Italic = False
                        Rtf48.SelectionCharStyle = style
                    Else
                        btnItalic.Checked = True
                        Dim style As ExtendedRichTextBox.CharStyle = Rtf48.SelectionCharStyle
                        style.Italic = True
                        ' This is the last write the method can make. After it, control leaves the
                        ' Try and reaches the reset of yStopCBOs.
                        Rtf48.SelectionCharStyle = style
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
        ' Every path through the Try reaches this line, including swallowed exceptions, so the
        ' flag does not stay True after a failed toggle. Anything triggered by the style writes
        ' above sees it True until here.
        yStopCBOs = False
    End Sub

End Class
