Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles underline on the selection of the rich-text box that has focus on the visible tab,
    ''' then shows the new state on btnUnderline. A box is considered only while its own tab is
    ''' selected. If no listed box on the current tab has focus, neither the text nor the button
    ''' changes.
    ''' </summary>
    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) Handles btnUnderline.Click
        ' The flag stays raised for the whole handler and is lowered only after the Try block, so
        ' anything that reads yStopCBOs while the style is being applied sees True.
        yStopCBOs = True
        ' Every exception from reading or applying the style is caught and dropped, so execution
        ' always reaches the line that lowers yStopCBOs. A failure shows no message and leaves the
        ' selection and button as they were when it happened.
        Try
            ' The tab index picks which boxes are tested: 8 is rtfDoc, 0 is Rtf1 to Rtf2, 1 is
            ' Rtf3 to Rtf8, 2 is Rtf9 to Rtf10, 3 is Rtf11 to Rtf16, 4 is Rtf17 to Rtf22, 5 is
            ' Rtf23 to Rtf29, 6 is Rtf30 to Rtf36 and 7 is Rtf37 to Rtf42. Any other value,
            ' including -1 when no tab is selected, matches no branch and the click has no effect.
            If tabCliente.SelectedIndex = 8 Then
                ' The box must still report Focused when the button is clicked. If Focused is
                ' False here, this branch is skipped and the click changes nothing.
                If rtfDoc.Focused Then
                    ' The current Underline value of the selection decides the direction: True
                    ' removes underline and False adds it. For example, an underlined word becomes
                    ' plain and the button turns unchecked.
                    If rtfDoc.SelectionCharStyle.Underline Then
                        ' Checked receives the new state, not the old one, so after the click the
                        ' button matches the text. It is set before the style is written back.
                        btnUnderline.Checked = False
                        ' The whole style is read and only Underline is changed on it. The
                        ' selection's other character attributes go back to the setter exactly as
                        ' they were read.
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' The If above has just read Underline as True, so False is the only value
                        ' this branch can write, and no other member of cs is changed between the
                        ' read and the write below.
                        cs.Underline = False
                        ' Assigning through SelectionCharStyle is the step that applies the change
                        ' to the text. Editing cs without this assignment is not shown to alter
                        ' the selection.
                        rtfDoc.SelectionCharStyle = cs
                    Else
                        ' This mirrors the branch above: Checked becomes True because underline is
                        ' being turned on.
                        btnUnderline.Checked = True
                        ' This second read of SelectionCharStyle comes after Checked has been set
                        ' to True. The If above already read the same property once, so each click
                        ' reads the style twice before writing it.
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                        ' Example: a selected word without underline reaches this Else, and
                        ' Underline goes from False to True here. Because Checked is already True,
                        ' the button and the text agree once the next line runs.
                        cs.Underline = True
                        ' rtfDoc is the only box tab 8 examines. Once this write returns, the
                        ' handler skips every other tab block and goes straight to lowering
                        ' yStopCBOs.
                        rtfDoc.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Tab 0 holds only Rtf1 and Rtf2. The first box in the chain whose Focused is True
                ' is changed, and the rest are skipped.
                If Rtf1.Focused Then
                    ' In every branch the box tested for focus is also the box whose style
                    ' changes, so a click never copies a style between boxes. If Rtf1 and Rtf2
                    ' both reported Focused, Rtf1 would win because it is tested first.
                    If Rtf1.SelectionCharStyle.Underline Then
                        ' Checked turns False while Rtf1's selection is still underlined; the text
                        ' changes only when the assignment below runs.
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        cs.Underline = False
                        ' After this write, reading Rtf1.SelectionCharStyle.Underline for the same
                        ' selection gives False, so a second click takes the Else branch and puts
                        ' the underline back.
                        Rtf1.SelectionCharStyle = cs
                    Else
                        ' Reached when Rtf1's selection read Underline False, so this click adds
                        ' underline.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf1.SelectionCharStyle
                        cs.Underline = True
                        ' Example: one click on a plain selection in Rtf1 underlines it and checks
                        ' the button. A second click then takes the True branch above and undoes
                        ' both.
                        Rtf1.SelectionCharStyle = cs
                    End If
                ElseIf Rtf2.Focused Then
                    ' Tested only when Rtf1 is not focused. With tab 0 selected and the caret in
                    ' Rtf2, the Rtf1 check fails and this one matches.
                    If Rtf2.SelectionCharStyle.Underline Then
                        ' The order matches the Rtf1 branch: the button is updated first and
                        ' Rtf2's text second.
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        cs.Underline = False
                        ' Rtf2 is the last box tab 0 checks. If neither Rtf1 nor Rtf2 has focus,
                        ' Checked keeps whatever value it had before the click.
                        Rtf2.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf2.SelectionCharStyle
                        cs.Underline = True
                        Rtf2.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 covers Rtf3 through Rtf8. Each box repeats the same read, set Checked and
                ' write-back steps, so a change to the toggle rule must be made in every branch on
                ' every tab.
                If Rtf3.Focused Then
                    ' This is the first of six focus checks on tab 1. With the caret in Rtf8, the
                    ' tests for Rtf3 through Rtf7 all fail before the last one matches.
                    If Rtf3.SelectionCharStyle.Underline Then
                        ' If reading Rtf3's style in the test above throws, control jumps to the
                        ' Catch before reaching this line, so Checked is not touched.
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        cs.Underline = False
                        ' Rtf3's other character attributes are carried in cs from the read above
                        ' and go back unchanged with this write.
                        Rtf3.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf3.SelectionCharStyle
                        cs.Underline = True
                        ' Turning underline on in Rtf3 leaves Rtf4 through Rtf8 alone even if they
                        ' contain underlined text, because only the focused box is read or
                        ' written.
                        Rtf3.SelectionCharStyle = cs
                    End If
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is tested only after Rtf3 has reported Focused False.
                    If Rtf4.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        ' Each cs is declared inside its own If or Else block, so the many
                        ' declarations that share the name do not clash, and a value from one
                        ' branch is never visible in another.
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        ' Example: with the caret in Rtf4 on underlined text, cs now holds
                        ' Underline False, and the next line makes the selection plain.
                        cs.Underline = False
                        Rtf4.SelectionCharStyle = cs
                    Else
                        ' The Checked value set here describes Rtf4 only. After clicks in
                        ' different boxes, the button shows the state of the last box toggled, not
                        ' of every box on the tab.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf4.SelectionCharStyle
                        cs.Underline = True
                        Rtf4.SelectionCharStyle = cs
                    End If
                ElseIf Rtf5.Focused Then
                    ' This is the third check on tab 1; reaching it requires both Rtf3 and Rtf4 to
                    ' be unfocused.
                    If Rtf5.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        cs.Underline = False
                        Rtf5.SelectionCharStyle = cs
                    Else
                        ' Example: Rtf5 is focused and its selection is plain, so Checked becomes
                        ' True here and the steps below add underline to that selection.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf5.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf5's write completes the Else path. As in every branch, it changes
                        ' nothing in the other five boxes of tab 1.
                        Rtf5.SelectionCharStyle = cs
                    End If
                ElseIf Rtf6.Focused Then
                    ' This is the fourth check on tab 1. A box from another tab, such as Rtf9, is
                    ' never tested in this block, so focus there leaves the click without effect
                    ' while index 1 is shown.
                    If Rtf6.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        cs.Underline = False
                        Rtf6.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf6.SelectionCharStyle
                        cs.Underline = True
                        Rtf6.SelectionCharStyle = cs
                    End If
                ElseIf Rtf7.Focused Then
                    ' This is the fifth of six tests; Rtf7 is reached only when Rtf3 through Rtf6
                    ' all report Focused False.
                    If Rtf7.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        cs.Underline = False
                        Rtf7.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf7.SelectionCharStyle
                        cs.Underline = True
                        ' After this write, the same selection in Rtf7 reads Underline True, so
                        ' the next click on it takes the True branch and clears it.
                        Rtf7.SelectionCharStyle = cs
                    End If
                ElseIf Rtf8.Focused Then
                    ' This is the last test on tab 1. If Rtf8 is not focused either, the whole
                    ' index 1 block ends without touching Checked or any text.
                    If Rtf8.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        cs.Underline = False
                        Rtf8.SelectionCharStyle = cs
                    Else
                        ' Reached when Rtf8's selection read Underline False. As in every Else
                        ' branch, the button is checked before the style is written.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf8.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf8's write is the last step of tab 1's block, and no later box test
                        ' runs after a match.
                        Rtf8.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 covers only Rtf9 and Rtf10.
                If Rtf9.Focused Then
                    ' Tab 2 has two boxes, like tab 0, so at most two Focused tests run here. With
                    ' the caret in Rtf10, Rtf9's test fails first.
                    If Rtf9.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        cs.Underline = False
                        Rtf9.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf9.SelectionCharStyle
                        cs.Underline = True
                        Rtf9.SelectionCharStyle = cs
                    End If
                ElseIf Rtf10.Focused Then
                    ' Reached only when Rtf9 is unfocused. If neither box is focused, tab 2's
                    ' block ends with no effect.
                    If Rtf10.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        cs.Underline = False
                        ' Rtf10's underline is cleared here only because the If above read it as
                        ' True.
                        Rtf10.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf10.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf10 is the last box before the numbering continues on tab 3 with
                        ' Rtf11. The box numbers rise with the tab index from tab 0 to tab 7, and
                        ' no number is shared between tabs.
                        Rtf10.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 covers Rtf11 through Rtf16.
                If Rtf11.Focused Then
                    ' This is the first of six checks on tab 3. Example: with the caret in Rtf14,
                    ' the tests for Rtf11, Rtf12 and Rtf13 fail and the fourth matches.
                    If Rtf11.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        cs.Underline = False
                        Rtf11.SelectionCharStyle = cs
                    Else
                        ' Underline is being added to Rtf11's selection, so the button is checked
                        ' first.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf11.SelectionCharStyle
                        cs.Underline = True
                        Rtf11.SelectionCharStyle = cs
                    End If
                ElseIf Rtf12.Focused Then
                    ' Rtf12 is tested only when Rtf11 is not focused.
                    If Rtf12.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        cs.Underline = False
                        Rtf12.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf12.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf12's selection now reads Underline True, and repeating the click
                        ' flips both it and the button back.
                        Rtf12.SelectionCharStyle = cs
                    End If
                ElseIf Rtf13.Focused Then
                    If Rtf13.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        cs.Underline = False
                        Rtf13.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf13.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf13's selection goes from plain to underlined here. Rtf14 through
                        ' Rtf16 are never examined once Rtf13 has matched.
                        Rtf13.SelectionCharStyle = cs
                    End If
                ElseIf Rtf14.Focused Then
                    ' Example path with the caret in Rtf14 on underlined text: this test matches,
                    ' the True branch unchecks the button and clears the underline, and the rest
                    ' of tab 3 is skipped.
                    If Rtf14.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        cs.Underline = False
                        Rtf14.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf14.SelectionCharStyle
                        cs.Underline = True
                        Rtf14.SelectionCharStyle = cs
                    End If
                ElseIf Rtf15.Focused Then
                    If Rtf15.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        cs.Underline = False
                        Rtf15.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf15.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf15's selection becomes underlined. Only the box that reported Focused
                        ' is written, so Rtf16 stays as it was.
                        Rtf15.SelectionCharStyle = cs
                    End If
                ElseIf Rtf16.Focused Then
                    ' This is the last of tab 3's six boxes. If Rtf16 is not focused, the index 3
                    ' block ends without a change.
                    If Rtf16.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        cs.Underline = False
                        Rtf16.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf16.SelectionCharStyle
                        cs.Underline = True
                        Rtf16.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf17 through Rtf22.
                If Rtf17.Focused Then
                    ' Tab 4 also has six boxes, Rtf17 through Rtf22, tested in rising order.
                    If Rtf17.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        cs.Underline = False
                        Rtf17.SelectionCharStyle = cs
                    Else
                        ' Reached when Rtf17's selection read Underline False. The setter below
                        ' receives cs with only that one member flipped.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf17.SelectionCharStyle
                        cs.Underline = True
                        Rtf17.SelectionCharStyle = cs
                    End If
                ElseIf Rtf18.Focused Then
                    ' Checked only after Rtf17 reports Focused False.
                    If Rtf18.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        cs.Underline = False
                        Rtf18.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf18.SelectionCharStyle
                        cs.Underline = True
                        Rtf18.SelectionCharStyle = cs
                    End If
                ElseIf Rtf19.Focused Then
                    ' Example: tab 4 is selected and the caret is in Rtf19 on plain text. Two
                    ' failed tests lead here, and the Else branch checks the button and adds
                    ' underline.
                    If Rtf19.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        cs.Underline = False
                        Rtf19.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf19.SelectionCharStyle
                        cs.Underline = True
                        ' After this write, a second click on the same Rtf19 selection finds
                        ' Underline True and takes the branch above.
                        Rtf19.SelectionCharStyle = cs
                    End If
                ElseIf Rtf20.Focused Then
                    If Rtf20.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        cs.Underline = False
                        Rtf20.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf20.SelectionCharStyle
                        cs.Underline = True
                        Rtf20.SelectionCharStyle = cs
                    End If
                ElseIf Rtf21.Focused Then
                    ' This is the fifth test on tab 4; reaching Rtf21 means Rtf17 through Rtf20
                    ' were all unfocused.
                    If Rtf21.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        cs.Underline = False
                        Rtf21.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf21.SelectionCharStyle
                        cs.Underline = True
                        Rtf21.SelectionCharStyle = cs
                    End If
                ElseIf Rtf22.Focused Then
                    ' This is the last box of tab 4. If none of the six is focused, the click
                    ' leaves Checked and the text unchanged.
                    If Rtf22.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        cs.Underline = False
                        Rtf22.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf22.SelectionCharStyle
                        cs.Underline = True
                        Rtf22.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf23 through Rtf29, seven boxes, one more than tabs 3, 4 and 6.
                If Rtf23.Focused Then
                    ' Seven boxes make this a longer chain. With the caret in Rtf29, six Focused
                    ' tests fail before the seventh matches.
                    If Rtf23.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        cs.Underline = False
                        Rtf23.SelectionCharStyle = cs
                    Else
                        ' Adds underline to Rtf23's selection, and the button turns checked before
                        ' the text changes.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf23.SelectionCharStyle
                        cs.Underline = True
                        ' Adding underline to Rtf23 ends tab 5's block; Rtf24 through Rtf29 are
                        ' not tested after the first match.
                        Rtf23.SelectionCharStyle = cs
                    End If
                ElseIf Rtf24.Focused Then
                    If Rtf24.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        cs.Underline = False
                        Rtf24.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf24.SelectionCharStyle
                        cs.Underline = True
                        Rtf24.SelectionCharStyle = cs
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 sits in the middle of tab 5's chain: it is tested after Rtf23 and
                    ' Rtf24 and before Rtf26 through Rtf29.
                    If Rtf25.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        cs.Underline = False
                        Rtf25.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf25.SelectionCharStyle
                        cs.Underline = True
                        Rtf25.SelectionCharStyle = cs
                    End If
                ElseIf Rtf26.Focused Then
                    If Rtf26.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        cs.Underline = False
                        Rtf26.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf26.SelectionCharStyle
                        cs.Underline = True
                        Rtf26.SelectionCharStyle = cs
                    End If
                ElseIf Rtf27.Focused Then
                    ' Example: with the caret in Rtf27 on underlined text, the True branch
                    ' unchecks the button and clears the underline, and Rtf28 and Rtf29 are never
                    ' tested.
                    If Rtf27.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        cs.Underline = False
                        Rtf27.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf27.SelectionCharStyle
                        cs.Underline = True
                        Rtf27.SelectionCharStyle = cs
                    End If
                ElseIf Rtf28.Focused Then
                    If Rtf28.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        ' Example: with the caret in Rtf28 on underlined text, cs now has
                        ' Underline False and the next line makes the selection plain, leaving
                        ' Rtf29 untested.
                        cs.Underline = False
                        Rtf28.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf28.SelectionCharStyle
                        cs.Underline = True
                        Rtf28.SelectionCharStyle = cs
                    End If
                ElseIf Rtf29.Focused Then
                    ' This is the last of tab 5's seven boxes. If Rtf29 is unfocused too, index 5
                    ' has no effect.
                    If Rtf29.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        cs.Underline = False
                        Rtf29.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf29.SelectionCharStyle
                        cs.Underline = True
                        Rtf29.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf30 through Rtf36.
                If Rtf30.Focused Then
                    ' Rtf30 through Rtf36 are seven boxes, so tab 6's chain is as long as tab 5's.
                    If Rtf30.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        cs.Underline = False
                        Rtf30.SelectionCharStyle = cs
                    Else
                        ' Reached when Rtf30's selection read Underline False, so underline is
                        ' added.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf30.SelectionCharStyle
                        cs.Underline = True
                        Rtf30.SelectionCharStyle = cs
                    End If
                ElseIf Rtf31.Focused Then
                    If Rtf31.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        cs.Underline = False
                        Rtf31.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf31.SelectionCharStyle
                        cs.Underline = True
                        Rtf31.SelectionCharStyle = cs
                    End If
                ElseIf Rtf32.Focused Then
                    ' This is the third check on tab 6, reached only when Rtf30 and Rtf31 are
                    ' unfocused.
                    If Rtf32.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        cs.Underline = False
                        Rtf32.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf32.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf32's selection is underlined after this write, with the button
                        ' already checked.
                        Rtf32.SelectionCharStyle = cs
                    End If
                ElseIf Rtf33.Focused Then
                    If Rtf33.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        cs.Underline = False
                        Rtf33.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf33.SelectionCharStyle
                        cs.Underline = True
                        Rtf33.SelectionCharStyle = cs
                    End If
                ElseIf Rtf34.Focused Then
                    ' Example: with the caret in Rtf34 on plain text, four failed tests lead here,
                    ' and the Else branch sets Checked True and adds underline.
                    If Rtf34.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        cs.Underline = False
                        Rtf34.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf34.SelectionCharStyle
                        cs.Underline = True
                        Rtf34.SelectionCharStyle = cs
                    End If
                ElseIf Rtf35.Focused Then
                    If Rtf35.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        cs.Underline = False
                        Rtf35.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf35.SelectionCharStyle
                        cs.Underline = True
                        Rtf35.SelectionCharStyle = cs
                    End If
                ElseIf Rtf36.Focused Then
                    ' This is the last test on tab 6. If none of its seven boxes is focused, index
                    ' 6 changes nothing.
                    If Rtf36.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        cs.Underline = False
                        Rtf36.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf36.SelectionCharStyle
                        cs.Underline = True
                        ' Rtf36's write ends tab 6's block after a chain in which all six earlier
                        ' boxes were unfocused.
                        Rtf36.SelectionCharStyle = cs
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 covers Rtf37 through Rtf42, the highest-numbered boxes. Index 8 with
                ' rtfDoc is tested first in the chain, but only one branch can match a given
                ' index, so the test order does not change the result.
                If Rtf37.Focused Then
                    ' This is the first of six tests on tab 7, covering Rtf37 through Rtf42.
                    If Rtf37.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        cs.Underline = False
                        Rtf37.SelectionCharStyle = cs
                    Else
                        ' Adds underline to Rtf37's selection, checking the button first.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf37.SelectionCharStyle
                        cs.Underline = True
                        Rtf37.SelectionCharStyle = cs
                    End If
                ElseIf Rtf38.Focused Then
                    If Rtf38.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        ' Rtf38's underline is cleared here, reached after Rtf37's test failed and
                        ' the If read Underline True.
                        cs.Underline = False
                        Rtf38.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf38.SelectionCharStyle
                        cs.Underline = True
                        Rtf38.SelectionCharStyle = cs
                    End If
                ElseIf Rtf39.Focused Then
                    ' Rtf39 is tested only after Rtf37 and Rtf38 report Focused False.
                    If Rtf39.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        cs.Underline = False
                        Rtf39.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf39.SelectionCharStyle
                        cs.Underline = True
                        Rtf39.SelectionCharStyle = cs
                    End If
                ElseIf Rtf40.Focused Then
                    If Rtf40.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        cs.Underline = False
                        Rtf40.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf40.SelectionCharStyle
                        cs.Underline = True
                        Rtf40.SelectionCharStyle = cs
                    End If
                ElseIf Rtf41.Focused Then
                    ' Example: with the caret in Rtf41 on underlined text, the True branch below
                    ' unchecks the button and clears the underline, and Rtf42 is not tested.
                    If Rtf41.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        cs.Underline = False
                        Rtf41.SelectionCharStyle = cs
                    Else
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf41.SelectionCharStyle
                        cs.Underline = True
                        Rtf41.SelectionCharStyle = cs
                    End If
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the last box in the whole handler. If it is unfocused too, index 7
                    ' has no effect and the If chain ends.
                    If Rtf42.SelectionCharStyle.Underline Then
                        btnUnderline.Checked = False
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        cs.Underline = False
                        Rtf42.SelectionCharStyle = cs
                    Else
                        ' Like every Else branch, this sets Checked True before writing Underline
                        ' True back through SelectionCharStyle.
                        btnUnderline.Checked = True
                        Dim cs As caSharp.ExtendedRichTextBox.CharStyle = Rtf42.SelectionCharStyle
                        cs.Underline = True
                        ' Once this write returns, control leaves the If chain and skips the empty
                        ' Catch, so the next step is lowering yStopCBOs.
                        Rtf42.SelectionCharStyle = cs
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' This line runs whether the Try block finished or threw a caught exception, so yStopCBOs
        ' is lowered after every click.
        yStopCBOs = False
    End Sub
End Class
