Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports GreatMark

Imports caSharp

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

#Region " Rich Text Box Events "

    ''' <summary>
    ''' This one handler serves the document box and all 48 competitor boxes. sender is not read:
    ''' the box to inspect is chosen from tabConc.SelectedIndex and from which box has focus. A
    ''' selection change in a box without focus, such as one made from code, leaves the toolbar
    ''' untouched.
    ''' </summary>
    Private Sub rtfDoc_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                Handles rtfDoc.SelectionChanged,
                                                Rtf1.SelectionChanged,
                                                Rtf2.SelectionChanged,
                                                Rtf3.SelectionChanged,
                                                Rtf4.SelectionChanged,
                                                Rtf5.SelectionChanged,
                                                Rtf6.SelectionChanged,
                                                Rtf7.SelectionChanged,
                                                Rtf8.SelectionChanged,
                                                Rtf9.SelectionChanged,
                                                Rtf10.SelectionChanged,
                                                Rtf11.SelectionChanged,
                                                Rtf12.SelectionChanged,
                                                Rtf13.SelectionChanged,
                                                Rtf14.SelectionChanged,
                                                Rtf15.SelectionChanged,
                                                Rtf16.SelectionChanged,
                                                Rtf17.SelectionChanged,
                                                Rtf18.SelectionChanged,
                                                Rtf19.SelectionChanged,
                                                Rtf20.SelectionChanged,
                                                Rtf21.SelectionChanged,
                                                Rtf22.SelectionChanged,
                                                Rtf23.SelectionChanged,
                                                Rtf24.SelectionChanged,
                                                Rtf25.SelectionChanged,
                                                Rtf26.SelectionChanged,
                                                Rtf27.SelectionChanged,
                                                Rtf28.SelectionChanged,
                                                Rtf29.SelectionChanged,
                                                Rtf30.SelectionChanged,
                                                Rtf31.SelectionChanged,
                                                Rtf32.SelectionChanged,
                                                Rtf33.SelectionChanged,
                                                Rtf34.SelectionChanged,
                                                Rtf35.SelectionChanged,
                                                Rtf36.SelectionChanged,
                                                Rtf37.SelectionChanged,
                                                Rtf38.SelectionChanged,
                                                Rtf39.SelectionChanged,
                                                Rtf40.SelectionChanged,
                                                Rtf41.SelectionChanged,
                                                Rtf42.SelectionChanged,
                                                Rtf43.SelectionChanged,
                                                Rtf44.SelectionChanged,
                                                Rtf45.SelectionChanged,
                                                Rtf46.SelectionChanged,
                                                Rtf47.SelectionChanged,
                                                Rtf48.SelectionChanged
        ' While yStopCBOs is True the handler returns at once and the toolbar keeps its current
        ' state. Selection changes raised during that time are dropped, not replayed later.
        If yStopCBOs Then Exit Sub

        ' Every exception in the body is caught and discarded without a message. A failure
        ' therefore stops the update at that step and leaves the toolbar partly refreshed. For
        ' example, if cboFontName holds a name that is not an installed family, the FontFamily
        ' constructor throws, and the list buttons and UpdateObjects are skipped for that event.
        Try
            ' Tab index 12 is the document tab, and indexes 0 to 11 are competitors 1 to 12. Only
            ' this branch writes the font combos, the tab stops and the ruler. The competitor
            ' branches set alignment, character styles and list buttons only.
            If tabConc.SelectedIndex = 12 Then
                ' rtfDoc is the only box handled on tab 12. When it does not have focus, nothing
                ' on the toolbar changes.
                If rtfDoc.Focused Then
                    ' Exactly one of the four alignment buttons ends up checked. Any alignment
                    ' value other than the four tested here falls to the Else and shows as
                    ' left-aligned.
                    If rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Each alignment branch writes all four buttons instead of only the one it
                        ' turns on. If the previous selection was centred, a left-aligned
                        ' paragraph here still clears bAlignCenter, so the group never shows two
                        ' alignments at once.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' SelectionAlignment is read again in every ElseIf test rather than stored
                        ' once. A centred selection is read twice before this branch runs, and a
                        ' justified one four times.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned selection reaches this branch only after the Left and
                        ' Center tests fail. It leaves bAlignRight as the only checked button of
                        ' the group, whichever button the previous selection had checked.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' The order here is Left, Right, Center, Justify, where the other branches
                        ' use Left, Center, Right. All four buttons are assigned before the branch
                        ' ends, so the order does not change the final state.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' This fallback is a copy of the Left branch. The button state alone
                        ' cannot show whether the box reported a real left alignment or some other
                        ' value, so reading SelectionAlignment directly is the only way to tell
                        ' them apart.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' RichTextBox.SelectionTabs returns the tab stop positions in pixels, so they
                    ' are passed to the pixel overload of the ruler unchanged.
                    rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

                    ' Convert.ToInt32 rounds to the nearest whole number, and halves go to the
                    ' even neighbour. A size of 10.5 shows as "10", 11.5 as "12", and 9.75 as
                    ' "10".
                    Try
                        ' The size is shown as a whole number, so the fraction is lost from the
                        ' display but not from the box. A selection at 12 shows "12" and one at
                        ' 8.25 shows "8", because Convert.ToInt32 rounds 8.25 down to 8.
                        cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString
                    Catch
                        ' If the size cannot be read, the combo is cleared so it does not keep
                        ' showing the size of an earlier selection.
                        cboFontSize.Text = Nothing
                    End Try

                    ' The name is read in its own Try so that a failure here does not also clear
                    ' the size, and a failure there does not clear the name.
                    Try
                        ' The FontFamily test below reads its name back from cboFontName.Text, so
                        ' the style buttons follow whatever this line writes. When the read fails,
                        ' the earlier selection's name is cleared rather than reused for that
                        ' test.
                        cboFontName.Text = rtfDoc.SelectionFont2.Name
                    Catch
                        ' Setting Text to Nothing empties the combo, and the empty-name branch
                        ' below then clears the four style buttons.
                        cboFontName.Text = Nothing
                    End Try

                    ' In Visual Basic a Nothing string compares equal to "", so this test treats a
                    ' cleared combo and an empty one the same way.
                    If cboFontName.Text <> "" Then
                        ' The FontFamily constructor throws ArgumentException when the name is not
                        ' an installed family, and the outer Catch then ends the handler before
                        ' the style and list buttons are set. The family holds a GDI+ handle that
                        ' is released by the Dispose call at the end of this block.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' A style the family cannot render is shown disabled and unchecked, even
                        ' if the selection carries that style. Otherwise the button is enabled and
                        ' mirrors the selection's character style.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            ' Enabled is set back to True before Checked is copied. A button
                            ' greyed by an earlier family with no bold face becomes usable again
                            ' as soon as the family named here has one.
                            btnBold.Enabled = True
                            btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                        Else
                            ' Disabling and unchecking together means a check can never show on a
                            ' button that cannot be pressed. A bold selection in a family with no
                            ' bold face shows btnBold greyed and off.
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Each style is tested on its own. A family with regular and italic faces
                        ' but no bold face leaves btnBold greyed while btnItalic is enabled and
                        ' follows the selection.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            ' Checked copies the selection's Italic flag. An upright selection in
                            ' a family that has italics shows the button enabled but unchecked,
                            ' and a slanted one shows it checked.
                            btnItalic.Enabled = True
                            btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                        Else
                            ' Only the italic button changes here. A family that lacks italic but
                            ' has bold still leaves btnBold enabled from the test above.
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability depends only on the family named in the combo. It
                        ' does not depend on the bold or italic results already written above.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            ' With underline available, the button mirrors the selection.
                            ' Underlined text checks it and plain text clears it.
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four tests. If this call throws, bold,
                        ' italic and underline already show the new selection, while strikethrough
                        ' and the list buttons still show the previous one.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            ' A struck-through selection in a family with a strikeout face shows
                            ' the button enabled and checked.
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                        Else
                            ' A struck-through selection still shows the button off when the
                            ' family has no strikeout face, because availability is tested before
                            ' the selection's own style is looked at.
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' This line is reached only when all four IsStyleAvailable calls return
                        ' without throwing.
                        aFont.Dispose()
                    Else
                        ' With no font name the four style buttons are unchecked, but Enabled
                        ' keeps whatever value the previous selection left.
                        btnBold.Checked = False
                        ' Only Checked is reset in this branch. If the last family lacked italic,
                        ' btnItalic stays greyed after the name is cleared. It becomes enabled
                        ' again only when a later selection names a family with an italic face.
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The ruler indents are refreshed only while the selection is shorter than the
                    ' text length minus one. With 100 characters of text, selecting 98 updates the
                    ' ruler, but selecting 99 or 100 leaves it showing the previous values. In an
                    ' empty box the test is 0 < -1, so the ruler is never refreshed there.
                    If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then
                        ' SelectionIndent is divided by DotsPerMillimeter, and CInt then rounds
                        ' the quotient. A 38-pixel indent with DotsPerMillimeter at 3.78 gives
                        ' 10.05, which is stored as 10. CInt rounds halves to the even neighbour,
                        ' so 2.5 becomes 2 and 3.5 becomes 4. A DotsPerMillimeter of 0 gives an
                        ' infinite quotient, and CInt then throws, which ends the handler through
                        ' the outer Catch.
                        rulerDoc.LeftIndent = CInt(rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter)
                        ' This must stay after the LeftIndent assignment because it reads
                        ' rulerDoc.LeftIndent back. The hanging value is converted on its own and
                        ' then offset by the converted left indent. A left indent of 10 and a
                        ' hanging value of 5 put the marker at 15, and a hanging value of -4 puts
                        ' it at 6. Each part is rounded separately, so the sum can differ by one
                        ' from rounding the total.
                        rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + rulerDoc.LeftIndent
                        ' The right indent is converted the same way as the left one, by dividing
                        ' by DotsPerMillimeter and rounding with CInt, and it does not depend on
                        ' the left values.
                        rulerDoc.RightIndent = CInt(rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter)
                    End If

                    ' Only Bullet checks the bulleted button, and only Numbered and Custom
                    ' check the numbered button. None and the four numbering types clear both.
                    ' There is no Case Else, so any other list type leaves both buttons as the
                    ' previous selection set them.
                    Select Case rtfDoc.SelectionListType.Type
                        ' Select Case evaluates SelectionListType.Type once and runs at most one
                        ' Case. Each Case writes both list buttons, so whenever a Case matches,
                        ' the two buttons are never checked together.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A lettered list counts as neither bulleted nor numbered on the toolbar.
                        ' A paragraph in an a, b, c list shows both list buttons unchecked, the
                        ' same as plain text.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters are treated like lower-case ones here, so both list
                        ' buttons are cleared.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Roman numbering is handled like lettered numbering. Both buttons are
                        ' cleared even though the paragraph is numbered in the box.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Bullet is the only list type that checks btnBulletedList. Every other
                        ' Case clears it.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' Numbered checks btnNumberedList and clears btnBulletedList. Moving the
                        ' caret from a bulleted paragraph into a numbered one swaps the two
                        ' buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom lists are shown on the numbered button, the same as Numbered, so
                        ' the toolbar cannot tell the two apart.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' This runs last in the branch, after the toolbar reflects the selection, and
                    ' only when no earlier step threw.
                    rtfDoc.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 0 Then ' CONCORRENTE 1
                ' Competitor 1 (tab 0) has four boxes, tested in the order Rtf2, Rtf3, Rtf4, Rtf1.
                ' Only the first one found with focus is read, and the other three are ignored for
                ' this event.
                If Rtf2.Focused Then
                    ' These are the same alignment rules as the document branch, read from Rtf2:
                    ' one button checked, and unknown values shown as left.
                    If Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf2 supplies every value in this branch, and sender is never consulted.
                        ' Only one control holds input focus at a time, so at most one of the four
                        ' Focused tests on this tab is true. The order of the tests only decides
                        ' how many checks run before the match.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' The whole alignment group is rewritten here as well. Moving from a
                        ' justified paragraph in Rtf1 to a centred one in Rtf2 leaves bJustify
                        ' cleared and bAlignCenter checked.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf2 is matched on the third read of
                        ' SelectionAlignment, after the Left and Center tests fail.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf2.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Right is assigned before Center here, as in every Justify branch of this
                        ' handler. The final state is the same either way, with only bJustify
                        ' checked.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' An alignment outside the four named values lands here and shows as left
                        ' for Rtf2, the same as in the document branch.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Unlike the document branch, this branch does not write cboFontName or
                    ' cboFontSize. The family tested here is the name the combo already shows. A
                    ' name that is not installed makes the constructor throw, and the outer Catch
                    ' then skips the list buttons and UpdateObjects for this box.
                    If cboFontName.Text <> "" Then
                        ' The family comes from the combo text, which this branch never writes. If
                        ' the document tab last put a name in the combo and the user then clicks
                        ' into Rtf2, the style buttons are enabled by that family's faces,
                        ' whatever font Rtf2's selection uses.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Availability decides Enabled and the selection decides Checked. A bold
                        ' selection in Rtf2, tested against a combo family with no bold face,
                        ' shows btnBold greyed and unchecked.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            ' Checked always comes from Rtf2.SelectionCharStyle, so the character
                            ' style is this box's even when the availability test came from
                            ' another font.
                            btnBold.Checked = Rtf2.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' The italic test is independent of the bold result above. A family with a
                        ' bold face but no italic face enables btnBold and greys btnItalic.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf2.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is tested against the same combo family as the other three
                        ' styles, not against the font in Rtf2.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf2.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' When the combo family lacks a strikeout face, btnStrikeThrough is greyed
                        ' and cleared even if Rtf2's selection is struck through.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf2.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' On the normal path the family is created and released within this one
                        ' event. No FontFamily object from this branch is kept between selection
                        ' changes.
                        aFont.Dispose()
                    Else
                        ' With the combo empty there is no family to test, so the four buttons are
                        ' unchecked and keep their current Enabled values. A button greyed for the
                        ' previous font stays greyed while Rtf2 has focus.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list mapping is the same as in the document branch, read from Rtf2.
                    ' Numbering types clear both buttons, and a type without a Case leaves them
                    ' unchanged.
                    Select Case Rtf2.SelectionListType.Type
                        ' Plain paragraphs in Rtf2 clear both list buttons. This is the same
                        ' result the four lettered and Roman types give below.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A lettered list in Rtf2 shows no list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case Roman numbering in Rtf2 also clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf2 checks btnBulletedList and clears
                        ' btnNumberedList in the same Case, so the two are never checked together.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' Numbered paragraphs in Rtf2 check only the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom and Numbered both map to the numbered button, so a custom list in
                        ' Rtf2 shows exactly like a numbered one.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' This is reached only if every step above ran without throwing for Rtf2.
                    Rtf2.UpdateObjects()
                ElseIf Rtf3.Focused Then
                    ' Reached only when Rtf2 does not have focus. The steps are the same, reading
                    ' Rtf3 throughout.
                    If Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf2.Focused was False and Rtf3.Focused was
                        ' True. The same four-button rewrite follows, so no alignment shown for
                        ' Rtf2 is left checked.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf3 is matched on the second read of
                        ' SelectionAlignment.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf3.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify sets bJustify alone. A justified paragraph in Rtf3 read right
                        ' after a right-aligned one in Rtf2 clears bAlignRight here.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unrecognized alignments in Rtf3 fall back to the left button, as in
                        ' every other box.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' A name of only spaces is not equal to "", so it passes this test and goes to
                    ' the FontFamily constructor.
                    If cboFontName.Text <> "" Then
                        ' The family is rebuilt from the combo on every selection change in Rtf3,
                        ' even when the combo text has not changed since the last event.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold availability comes from the combo family, and bold state comes from
                        ' Rtf3. With a family that has a bold face and a plain selection, btnBold
                        ' ends enabled and unchecked.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf3.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' A family without italics greys btnItalic for Rtf3, even when Rtf3's own
                        ' text is set in a font that has them.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf3.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is decided independently of bold and italic, so a family can
                        ' enable underline while greying the other buttons.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf3.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is checked last. Its result does not depend on the three
                        ' buttons already written.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf3.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose runs once the four checks have returned, so the family does not
                        ' outlive this Rtf3 event on the normal path.
                        aFont.Dispose()
                    Else
                        ' An empty combo clears the checks but leaves Enabled alone. The style
                        ' buttons may stay greyed from an earlier font while Rtf3 has focus.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list type of Rtf3 is read once here. The order of the Cases does not
                    ' matter, because each value matches at most one of them.
                    Select Case Rtf3.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A LowerLetter list in Rtf3 shows no list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Roman numbering in Rtf3 clears both buttons, the same as lettered
                        ' numbering.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Bullet is the only value that leaves btnBulletedList checked for Rtf3.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf3 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects is called on Rtf3 itself, the box whose selection filled the
                    ' toolbar, and only after the list buttons. The other three boxes on tab 0 are
                    ' not touched by this event.
                    Rtf3.UpdateObjects()
                ElseIf Rtf4.Focused Then
                    ' Reached only when neither Rtf2 nor Rtf3 has focus. The steps are the same,
                    ' reading Rtf4.
                    If Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf4 is reached only after Rtf2 and Rtf3 both report no focus. A
                        ' left-aligned paragraph here unchecks whichever alignment the last box
                        ' showed.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf4 checks bAlignCenter and clears the other
                        ' three, whatever the previous event left.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf4.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf4 leaves bJustify as the only checked alignment,
                        ' regardless of the order of the four assignments.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment value outside the four named ones shows as left for Rtf4.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Only the combo's text is tested, and Rtf4's own font is never read in this
                    ' branch. If a failed name read on the document tab cleared the combo, this
                    ' branch takes the Else and does not build a family.
                    If cboFontName.Text <> "" Then
                        ' A combo name that is not an installed family throws here, before any
                        ' style button changes. The alignment buttons set above stay as written
                        ' for Rtf4.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold is enabled only when the family reports a bold face. Otherwise the
                        ' button is greyed and unchecked, whatever Rtf4's selection holds.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf4.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic availability is decided separately, so a family with a bold face
                        ' but no italic one enables btnBold and greys btnItalic for Rtf4.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf4.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf4.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf4 shows btnStrikeThrough checked only
                        ' when the combo family has a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf4.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' On the path without an exception the family is disposed here, before the
                        ' list type is read.
                        aFont.Dispose()
                    Else
                        ' With no name, the four checks are cleared but Enabled is not reset. A
                        ' greyed button stays greyed while Rtf4 has focus.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' SelectionListType.Type is evaluated once for Rtf4, unlike
                    ' SelectionAlignment, which the ElseIf chain above reads up to four times.
                    Select Case Rtf4.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf4 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf4 checks btnBulletedList and unchecks
                        ' btnNumberedList.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' Numbered checks btnNumberedList and clears btnBulletedList. Moving
                        ' between a bulleted and a numbered paragraph in Rtf4 swaps the two.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Rtf4 is refreshed last, after all toolbar writes. An exception earlier in
                    ' the branch skips this call.
                    Rtf4.UpdateObjects()
                ElseIf Rtf1.Focused Then
                    ' Rtf1 is tested last on competitor 1, after Rtf2, Rtf3 and Rtf4. If none of
                    ' the four has focus, the toolbar keeps its state.
                    If Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf1 is tested last on tab 0 even though it has the lowest number.
                        ' Because only one control can hold focus, the order does not change which
                        ' box is read, only how many Focused tests run first.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf1 checks bAlignRight alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf1.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf1 leaves only bJustify checked.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignment values from Rtf1 show as left, the same as a real left
                        ' alignment.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty or Nothing combo text skips the FontFamily constructor altogether,
                    ' so this step cannot throw in that case.
                    If cboFontName.Text <> "" Then
                        ' The family reflects the combo text at the moment of this event. If the
                        ' user typed a new name into the combo before clicking into Rtf1, that
                        ' typed name is the one tested.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' For a family with a bold face, btnBold mirrors Rtf1's selection: bold
                        ' text checks it and plain text clears it.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf1.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' A family with no italic face greys btnItalic, and the italic state of
                        ' Rtf1's selection is then not shown at all.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf1.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is tested on its own. Its result does not affect the other
                        ' three buttons.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf1.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' When the family lacks a strikeout face the button is greyed, so a
                        ' struck-through selection in Rtf1 shows btnStrikeThrough off.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf1.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here once its four answers have been copied to
                        ' the buttons.
                        aFont.Dispose()
                    Else
                        ' While the combo is empty, a bold selection in Rtf1 shows btnBold
                        ' unchecked, because this branch clears the checks without reading the
                        ' selection.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list type of Rtf1 is read once, and at most one Case runs.
                    Select Case Rtf1.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf1 show both list buttons cleared.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf1 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf1 checks btnNumberedList, the same as a Numbered
                        ' one.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' The refresh goes to Rtf1 only. Rtf2, Rtf3 and Rtf4 are not touched by this
                    ' event.
                    Rtf1.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 1 Then ' CONCORRENTE 2
                ' Competitor 2 (tab 1) has two boxes, Rtf5 and then Rtf6.
                If Rtf5.Focused Then
                    ' This reads Rtf5, with the same alignment, style and list rules as the first
                    ' competitor box. The style check uses the current cboFontName text.
                    If Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 1 holds Rtf5 and Rtf6. A left-aligned paragraph in Rtf5 checks
                        ' bAlignLeft and clears the other three, whatever Rtf6 or another tab last
                        ' showed.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' Center is the second test, so SelectionAlignment has been read twice by
                        ' the time a centred paragraph in Rtf5 reaches this line.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf5.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' A justified paragraph in Rtf5 checks bJustify and clears the other three
                        ' alignment buttons.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any value outside Left, Center, Right and Justify shows as left for
                        ' Rtf5.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style test needs a font name. With none, the Else below only clears the
                    ' four checks and does not build a family.
                    If cboFontName.Text <> "" Then
                        ' cboFontName is not written on tab 1, so the family here is whatever the
                        ' last document-tab event or the user left in the combo.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Each availability test sets Enabled before Checked is assigned. A style
                        ' button therefore never ends this block checked while disabled.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf5.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested independently of bold for Rtf5, so the two buttons can
                        ' end in different Enabled states.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf5.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf5.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family with no strikeout face greys btnStrikeThrough for Rtf5 and
                        ' clears its check.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf5.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose releases the family for Rtf5's event once the style checks have
                        ' finished.
                        aFont.Dispose()
                    Else
                        ' An empty combo unchecks all four style buttons for Rtf5 and leaves
                        ' Enabled as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf5's list type is evaluated once by this Select Case.
                    Select Case Rtf5.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf5 checks only btnBulletedList.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom lists in Rtf5 check the numbered button, the same as Numbered.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Rtf5 is the box refreshed, and Rtf6 on the same tab is not touched.
                    Rtf5.UpdateObjects()
                ElseIf Rtf6.Focused Then
                    ' Reached only when Rtf5 does not have focus, and this reads Rtf6.
                    If Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf5 lacked focus and Rtf6 has it. The
                        ' alignment group is fully rewritten from Rtf6's paragraph.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf6 costs three reads of
                        ' SelectionAlignment before this branch runs.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf6.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' A justified paragraph in Rtf6 checks bJustify alone.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Left is the fallback for Rtf6, as for every box.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The name test is the same for every competitor box. Moving focus between
                    ' Rtf5 and Rtf6 tests the same family each time unless the combo text changes
                    ' in between.
                    If cboFontName.Text <> "" Then
                        ' If this throws, the alignment buttons already show Rtf6's paragraph, but
                        ' the style and list buttons still show the previous selection.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' btnBold mirrors Rtf6's selection only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf6.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf6.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline in Rtf6 is shown only when the combo family can render it.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf6.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf6.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' On the normal path the family is released before the list check.
                        aFont.Dispose()
                    Else
                        ' With no name, the Else keeps the Enabled state from the previous event
                        ' and only clears the checks.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list type is read once for Rtf6.
                    Select Case Rtf6.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' An upper-case lettered list in Rtf6 leaves both list buttons unchecked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf6 checks btnBulletedList and no other list
                        ' button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects runs on Rtf6 after the toolbar is filled, and only if nothing
                    ' above threw.
                    Rtf6.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 2 Then ' CONCORRENTE 3
                ' Competitor 3 (tab 2) has four boxes, tested in the order Rtf7, Rtf8, Rtf9,
                ' Rtf10.
                If Rtf7.Focused Then
                    ' This reads Rtf7. All four toolbar groups are driven from this box's
                    ' selection.
                    If Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 2 holds Rtf7 to Rtf10, and Rtf7 is tested first. A left-aligned
                        ' paragraph here clears any other alignment shown by the previous box.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf7 checks bAlignCenter alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf7.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' The Justify branch assigns Right before Center. With all four assigned,
                        ' only bJustify is left checked.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignment values in Rtf7 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The guard uses the shared combo text, so an empty combo on tab 2 skips the
                    ' family test for every box on this tab.
                    If cboFontName.Text <> "" Then
                        ' The family is the combo's, not Rtf7's. With the combo naming a family
                        ' that lacks italics, btnItalic is greyed for Rtf7 even if Rtf7's text is
                        ' set in a font that has them.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold is enabled and mirrored when the combo family has a bold face, and
                        ' greyed and unchecked otherwise.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf7.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf7.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability for Rtf7 comes from the same family test as the
                        ' other styles.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf7.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf7.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed before the list buttons are read.
                        aFont.Dispose()
                    Else
                        ' With no name, the checks are cleared and Enabled keeps the value the
                        ' previous event set.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf7's list type is evaluated once.
                    Select Case Rtf7.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' LowerRoman in Rtf7 shows neither list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf7 checks btnNumberedList and clears the
                        ' bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf7 is refreshed by this event, and only after every toolbar write
                    ' above has succeeded.
                    Rtf7.UpdateObjects()
                ElseIf Rtf8.Focused Then
                    ' Reached only when Rtf7 does not have focus, and this reads Rtf8.
                    If Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf8 is reached when Rtf7 is not focused. Its paragraph rewrites all
                        ' four alignment buttons.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf8 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf8.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf8 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' The left fallback also covers Rtf8.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the constructor, so a missing font name cannot throw at
                    ' this step.
                    If cboFontName.Text <> "" Then
                        ' The family is rebuilt for every selection change in Rtf8, including a
                        ' caret move inside the same word.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' btnBold follows Rtf8's bold state only when the family can render bold.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf8.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is shown for Rtf8 only when the combo family has an italic face.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf8.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf8.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf8.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose is reached after all four checks have returned.
                        aFont.Dispose()
                    Else
                        ' Enabled stays as the previous event set it when the combo is empty.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Select Case reads Rtf8's list type once.
                    Select Case Rtf8.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' An upper-case lettered list in Rtf8 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' Numbered in Rtf8 checks the numbered button and clears the bulleted one.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects is called on Rtf8 only, and only when every step above
                    ' completed.
                    Rtf8.UpdateObjects()
                ElseIf Rtf9.Focused Then
                    ' Reached only when neither Rtf7 nor Rtf8 has focus, and this reads Rtf9.
                    If Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf9 is read when neither Rtf7 nor Rtf8 has focus. The four alignment
                        ' buttons are rewritten as a group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf9 is matched after the Left and Center
                        ' tests fail, so it costs three reads of SelectionAlignment.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf9.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignment values from Rtf9 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' This test runs on every Rtf9 event. A name that is not installed makes the
                    ' constructor below throw, so the list buttons for every box on this tab stay
                    ' stale until the combo text changes.
                    If cboFontName.Text <> "" Then
                        ' The FontFamily created here is used only for the four availability
                        ' checks below, and Rtf9's own font is not consulted.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' btnBold is greyed for Rtf9 whenever the combo family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf9.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf9.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf9.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf9 shows btnStrikeThrough checked only
                        ' if the family has a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf9.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released at the end of the style checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf9's list type is read once.
                    Select Case Rtf9.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf9 checks the bulleted button alone.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom lists in Rtf9 show as numbered.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Rtf9 is the box refreshed.
                    Rtf9.UpdateObjects()
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is the last box tested on competitor 3. With no focused box on this
                    ' tab, nothing changes.
                    If Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf10 is last on tab 2. If none of Rtf7 to Rtf10 has focus, no line of
                        ' this tab's branch runs and the toolbar keeps its state.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' Right alignment in Rtf10 checks bAlignRight alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf10.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' An unrecognized alignment in Rtf10 shows as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Both Nothing and "" skip the family for Rtf10, so only the Else below runs.
                    If cboFontName.Text <> "" Then
                        ' The style buttons for Rtf10 reflect the combo's family, so they can
                        ' differ from what Rtf10's own text supports.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' A family without a bold face greys btnBold and clears it.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf10.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf10.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf10 is enabled only when the family reports an underline
                        ' face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf10.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf10.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose follows the strikeout check.
                        aFont.Dispose()
                    Else
                        ' With an empty combo, the Enabled flags stay as the previous event left
                        ' them.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf10's list type is evaluated once.
                    Select Case Rtf10.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Roman numbering in Rtf10 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Bullet in Rtf10 checks only btnBulletedList.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects goes to Rtf10 alone.
                    Rtf10.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 3 Then ' CONCORRENTE 4
                ' Competitor 4 (tab 3) has two boxes, Rtf11 and then Rtf12.
                If Rtf11.Focused Then
                    ' This reads Rtf11 with the shared rules. The style buttons depend on the font
                    ' name already in cboFontName.
                    If Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 3 holds Rtf11 and Rtf12. A left-aligned paragraph in Rtf11 checks
                        ' bAlignLeft and clears the rest of the group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf11 leaves bAlignRight as the only
                        ' checked alignment.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf11.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf11 leaves only bJustify checked after all four
                        ' assignments.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any other alignment value from Rtf11 shows as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' With the combo empty, Rtf11 gets no availability test, and only the checks
                    ' are cleared below.
                    If cboFontName.Text <> "" Then
                        ' The family named in the combo decides which style buttons Rtf11 can use.
                        ' The combo text is not changed on this tab.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' For a family with only a regular face, all four style buttons end greyed
                        ' and unchecked for Rtf11.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf11.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' The italic button follows Rtf11's selection only when the family has an
                        ' italic face.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf11.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf11.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf11.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the four style checks, before the list type
                        ' is read.
                        aFont.Dispose()
                    Else
                        ' An empty combo clears the four checks for Rtf11 and leaves Enabled
                        ' untouched.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf11's list type is read once.
                    Select Case Rtf11.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf11 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf11 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf11 is refreshed, and Rtf12 is left as it was.
                    Rtf11.UpdateObjects()
                ElseIf Rtf12.Focused Then
                    ' Reached only when Rtf11 does not have focus, and this reads Rtf12.
                    If Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf12 has focus and Rtf11 does not. The
                        ' alignment group is rewritten from Rtf12.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf12 checks bAlignCenter alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf12.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf12 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' An unknown alignment value in Rtf12 shows as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The guard is the same as for Rtf11, so switching focus between the two boxes
                    ' on tab 3 tests the same name.
                    If cboFontName.Text <> "" Then
                        ' A name that is not installed throws here. The alignment group then shows
                        ' Rtf12's paragraph while the other groups still show the previous
                        ' selection.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold in Rtf12 is shown only when the family can render it.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf12.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf12.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf12.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf12.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf12.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed once the four checks have finished.
                        aFont.Dispose()
                    Else
                        ' Enabled keeps its earlier value when the combo is empty.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf12's list type is evaluated once.
                    Select Case Rtf12.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' LowerRoman in Rtf12 shows neither list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf12 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects is called on Rtf12 after the toolbar writes.
                    Rtf12.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 4 Then ' CONCORRENTE 5
                ' Competitor 5 (tab 4) has three boxes, tested in the order Rtf13, Rtf14, Rtf15.
                If Rtf13.Focused Then
                    ' This reads Rtf13. An exception in any step ends the handler and skips
                    ' Rtf13.UpdateObjects.
                    If Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 4 holds Rtf13, Rtf14 and Rtf15. A left-aligned paragraph in Rtf13
                        ' checks bAlignLeft and clears the other three.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf13 checks bAlignCenter alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf13.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf13 leaves bJustify as the only checked button.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf13 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo text means no FontFamily is created for Rtf13.
                    If cboFontName.Text <> "" Then
                        ' Availability comes from the combo's family, and the font in Rtf13's
                        ' selection is never read.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' A bold selection in Rtf13 shows btnBold checked only when the family has
                        ' a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf13.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf13.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is decided separately from the other three styles for Rtf13.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf13.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf13.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here on the normal path.
                        aFont.Dispose()
                    Else
                        ' The four checks are cleared, and Enabled stays from the previous event.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf13's list type is read once.
                    Select Case Rtf13.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf13 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            ' A Numbered paragraph in Rtf13 checks only the numbered button.
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' This refreshes Rtf13 only, after the toolbar is filled.
                    Rtf13.UpdateObjects()
                ElseIf Rtf14.Focused Then
                    ' Reached only when Rtf13 does not have focus, and this reads Rtf14.
                    If Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf13 lacked focus and Rtf14 has it. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf14 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf14.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf14 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Left is the fallback for Rtf14.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' A Nothing or empty combo skips the family test for Rtf14.
                    If cboFontName.Text <> "" Then
                        ' The family is rebuilt on each selection change in Rtf14, from the combo
                        ' text as it stands at that moment.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' With no bold face in the family, btnBold is greyed and unchecked for
                        ' Rtf14.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf14.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf14 is enabled only when the family has an italic face.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf14.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf14.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf14.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose releases the family before the list buttons are set.
                        aFont.Dispose()
                    Else
                        ' With an empty combo, the checks are cleared and Enabled is not changed.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list type of Rtf14 is read once.
                    Select Case Rtf14.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf14 leaves both list buttons clear.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf14 checks btnBulletedList only.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Rtf14 alone is refreshed.
                    Rtf14.UpdateObjects()
                ElseIf Rtf15.Focused Then
                    ' Rtf15 is the last box tested on competitor 5, reached when neither Rtf13 nor
                    ' Rtf14 has focus.
                    If Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf15 is last on tab 4. Its paragraph rewrites the four alignment
                        ' buttons.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf15 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf15.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf15 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf15 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a name there is no family test for Rtf15.
                    If cboFontName.Text <> "" Then
                        ' The style buttons reflect the combo family, not Rtf15's own font.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold is enabled for Rtf15 only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf15.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf15.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf15.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys the strikethrough button for
                        ' Rtf15.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf15.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the four checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its prior value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf15's list type is evaluated once.
                    Select Case Rtf15.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case Roman numbering in Rtf15 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom lists in Rtf15 show as numbered.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf15 is refreshed by this event.
                    Rtf15.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 5 Then ' CONCORRENTE 6
                ' Competitor 6 (tab 5) has five boxes, tested in the order Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' This reads Rtf16 with the shared alignment, style and list rules.
                    If Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 5 holds Rtf16 to Rtf20, and Rtf16 is tested first. A left-aligned
                        ' paragraph here clears any alignment shown by the previous box.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf16 checks bAlignCenter alone.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf16.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf16 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf16 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for every box on tab 5, since they all
                    ' share cboFontName.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf16 whatever font Rtf16's
                        ' text uses.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold in Rtf16 is shown only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf16.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested independently, so btnItalic can be enabled while
                        ' btnBold is greyed.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf16.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf16.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf16.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed at the end of the checks.
                        aFont.Dispose()
                    Else
                        ' Enabled keeps its value from the previous event while the combo is
                        ' empty.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf16's list type is read once.
                    Select Case Rtf16.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf16 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf16 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf16 is refreshed, and the other four boxes on tab 5 are not touched.
                    Rtf16.UpdateObjects()
                ElseIf Rtf17.Focused Then
                    ' Reached only when Rtf16 does not have focus, and this reads Rtf17.
                    If Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf16 lacked focus and Rtf17 has it. The
                        ' alignment group is rewritten from Rtf17.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf17 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf17.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf17 leaves bJustify as the only checked button.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignment values from Rtf17 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo means no family test for Rtf17.
                    If cboFontName.Text <> "" Then
                        ' The family is built from the combo text on every selection change in
                        ' Rtf17.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' A family without a bold face greys btnBold for Rtf17.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf17.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf17.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf17 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf17.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf17.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here once the checks are done.
                        aFont.Dispose()
                    Else
                        ' The four checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf17's list type is evaluated once.
                    Select Case Rtf17.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf17 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            ' A Numbered paragraph in Rtf17 checks the numbered button and clears
                            ' the bulleted one.
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' UpdateObjects refreshes Rtf17 only.
                    Rtf17.UpdateObjects()
                ElseIf Rtf18.Focused Then
                    ' Reached when neither Rtf16 nor Rtf17 has focus, and this reads Rtf18.
                    If Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf18 is reached when neither Rtf16 nor Rtf17 has focus. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf18 checks bAlignCenter only.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf18.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf18 checks bJustify only.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf18 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a name in the combo, Rtf18 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family, not Rtf18's font, decides which style buttons are
                        ' enabled.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold in Rtf18 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf18.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf18.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf18.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf18 shows the button checked only if the
                        ' family has a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf18.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed on the normal path.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf18's list type is read once.
                    Select Case Rtf18.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf18 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf18 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf18 is refreshed.
                    Rtf18.UpdateObjects()
                ElseIf Rtf19.Focused Then
                    ' Reached when none of Rtf16 to Rtf18 has focus, and this reads Rtf19.
                    If Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf19 is reached when none of Rtf16 to Rtf18 has focus. The alignment
                        ' group is rewritten from Rtf19.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf19 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf19.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf19 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf19 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf19.
                    If cboFontName.Text <> "" Then
                        ' Style availability for Rtf19 comes from the combo family alone.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' A family with no bold face greys btnBold for Rtf19.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf19.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf19 is enabled only when the family has an italic face.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf19.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf19.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf19.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the checks.
                        aFont.Dispose()
                    Else
                        ' With no name, Enabled is left alone and the checks are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf19's list type is evaluated once.
                    Select Case Rtf19.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf19 shows no list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf19 checks btnBulletedList only.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf19 is refreshed.
                    Rtf19.UpdateObjects()
                ElseIf Rtf20.Focused Then
                    ' Rtf20 is the last box tested on competitor 6. With no focused box here, the
                    ' toolbar is left as it was.
                    If Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf20 is last on tab 5. A left-aligned paragraph here checks bAlignLeft
                        ' and clears the other three.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf20 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf20.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf20 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf20 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo means Rtf20 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The family comes from the combo text, which is not written on tab 5.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf20 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf20.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf20.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf20 is decided separately from the other styles.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf20.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf20.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is not changed.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf20's list type is read once.
                    Select Case Rtf20.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case Roman numbering in Rtf20 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' Custom lists in Rtf20 check the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf20 is refreshed.
                    Rtf20.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 6 Then ' CONCORRENTE 7
                ' Competitor 7 (tab 6) has three boxes, tested in the order Rtf21, Rtf22, Rtf23.
                If Rtf21.Focused Then
                    ' This reads Rtf21. The alignment fallback for unknown values is left, as in
                    ' every branch.
                    If Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 6 holds Rtf21, Rtf22 and Rtf23. A left-aligned paragraph in Rtf21
                        ' clears any other alignment the previous box showed.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf21 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf21.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf21 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf21 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a name in the combo, Rtf21 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf21 follows the combo family, not Rtf21's own font.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf21 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf21.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf21.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf21.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf21.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf21.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed once the checks finish.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled stays as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf21's list type is read once.
                    Select Case Rtf21.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf21 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf21 checks only btnBulletedList.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf21 is refreshed.
                    Rtf21.UpdateObjects()
                ElseIf Rtf22.Focused Then
                    ' Reached only when Rtf21 does not have focus, and this reads Rtf22.
                    If Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Reaching this line means Rtf22 has focus and Rtf21 does not. The
                        ' alignment group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf22 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf22.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf22 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf22 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf22.
                    If cboFontName.Text <> "" Then
                        ' The family is rebuilt from the combo on each Rtf22 event.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf22 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf22.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf22 is tested independently of bold.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf22.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf22.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf22.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the four checks.
                        aFont.Dispose()
                    Else
                        ' Enabled keeps its prior value, and only the checks are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf22's list type is evaluated once.
                    Select Case Rtf22.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf22 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf22 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf22 is refreshed.
                    Rtf22.UpdateObjects()
                ElseIf Rtf23.Focused Then
                    ' Rtf23 is the last box tested on competitor 7.
                    If Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf23 is tested only when neither Rtf21 nor Rtf22 has focus. The
                        ' alignment group is rewritten from Rtf23.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf23 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf23.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf23 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf23 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' With no combo name, Rtf23 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf23.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf23 is greyed whenever the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf23.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf23.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf23 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf23.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf23.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf23's list type is read once.
                    Select Case Rtf23.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf23 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf23 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf23 is refreshed.
                    Rtf23.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 7 Then ' CONCORRENTE 8
                ' Competitor 8 (tab 7) has the most boxes, ten of them, tested in the order Rtf24
                ' to Rtf33. The first one with focus is read and the rest are skipped.
                If Rtf24.Focused Then
                    ' This reads Rtf24 with the shared rules.
                    If Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 7 is the largest competitor tab. Rtf24 is checked first of its ten
                        ' boxes, and a left-aligned paragraph here rewrites the whole alignment
                        ' group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf24 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf24.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf24 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf24 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for every one of the ten boxes on tab
                    ' 7.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf24 comes from the combo family, whatever font
                        ' Rtf24's text uses.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf24 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf24.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf24.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf24.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf24 shows checked only if the family has
                        ' a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf24.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf24's list type is read once.
                    Select Case Rtf24.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf24 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf24 checks btnBulletedList alone.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf24 is refreshed, and the other nine boxes on tab 7 are not touched.
                    Rtf24.UpdateObjects()
                ElseIf Rtf25.Focused Then
                    ' Reached only when Rtf24 does not have focus, and this reads Rtf25.
                    If Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf25 is read only when Rtf24 lacks focus. All four alignment buttons
                        ' are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf25 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf25.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf25 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf25 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf25.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf25 is built from the combo text at the moment of this
                        ' event.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf25 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf25.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf25 is tested separately from bold.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf25.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf25.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf25.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the checks.
                        aFont.Dispose()
                    Else
                        ' Enabled keeps its value, and the checks are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf25's list type is read once.
                    Select Case Rtf25.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf25 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf25 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf25 is refreshed.
                    Rtf25.UpdateObjects()
                ElseIf Rtf26.Focused Then
                    ' Reached when neither Rtf24 nor Rtf25 has focus, and this reads Rtf26.
                    If Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf26 is reached when neither Rtf24 nor Rtf25 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf26 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf26.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf26 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf26 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' No name means no family test for Rtf26.
                    If cboFontName.Text <> "" Then
                        ' Rtf26's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf26 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf26.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf26.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf26 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf26.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf26.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the four checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf26's list type is read once.
                    Select Case Rtf26.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf26 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf26 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf26 is refreshed.
                    Rtf26.UpdateObjects()
                ElseIf Rtf27.Focused Then
                    ' Reached when none of Rtf24 to Rtf26 has focus, and this reads Rtf27.
                    If Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf27 is reached when none of Rtf24 to Rtf26 has focus. The alignment
                        ' group is rewritten from Rtf27.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf27 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf27.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf27 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf27 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' With the combo empty, Rtf27 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf27.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf27 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf27.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf27.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf27.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf27.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf27.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf27's list type is read once.
                    Select Case Rtf27.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf27 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf27 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf27 is refreshed.
                    Rtf27.UpdateObjects()
                ElseIf Rtf28.Focused Then
                    ' Reached when none of Rtf24 to Rtf27 has focus, and this reads Rtf28.
                    If Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf28 is reached when none of Rtf24 to Rtf27 has focus. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf28 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf28.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf28 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf28 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf28.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf28 comes from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf28 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf28.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf28 is tested independently.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf28.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf28.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf28.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the checks.
                        aFont.Dispose()
                    Else
                        ' Enabled is left alone, and the checks are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf28's list type is read once.
                    Select Case Rtf28.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf28 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf28 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf28 is refreshed.
                    Rtf28.UpdateObjects()
                ElseIf Rtf29.Focused Then
                    ' Reached when none of Rtf24 to Rtf28 has focus, and this reads Rtf29.
                    If Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf29 is reached when none of Rtf24 to Rtf28 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf29 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf29.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf29 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf29 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a combo name, Rtf29 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' Rtf29's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf29 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf29.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf29.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf29 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf29.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf29.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf29's list type is read once.
                    Select Case Rtf29.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf29 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf29 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf29 is refreshed.
                    Rtf29.UpdateObjects()
                ElseIf Rtf30.Focused Then
                    ' Reached when none of Rtf24 to Rtf29 has focus, and this reads Rtf30.
                    If Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf30 is reached when none of Rtf24 to Rtf29 has focus. The alignment
                        ' group is rewritten from Rtf30.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf30 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf30.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf30 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf30 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf30.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides which style buttons Rtf30 can use.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf30 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf30.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf30.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf30.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf30 shows checked only if the family has
                        ' a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf30.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf30's list type is read once.
                    Select Case Rtf30.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf30 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf30 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf30 is refreshed.
                    Rtf30.UpdateObjects()
                ElseIf Rtf31.Focused Then
                    ' Reached when none of Rtf24 to Rtf30 has focus, and this reads Rtf31.
                    If Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf31 is reached when none of Rtf24 to Rtf30 has focus. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf31 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf31.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf31 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf31 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' No name means no family test for Rtf31.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf31 is built from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf31 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf31.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf31 is decided separately from bold.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf31.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf31.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf31.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf31's list type is read once.
                    Select Case Rtf31.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf31 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf31 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf31 is refreshed.
                    Rtf31.UpdateObjects()
                ElseIf Rtf32.Focused Then
                    ' Reached when none of Rtf24 to Rtf31 has focus, and this reads Rtf32.
                    If Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf32 is reached when none of Rtf24 to Rtf31 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf32 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf32.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf32 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf32 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf32.
                    If cboFontName.Text <> "" Then
                        ' Rtf32's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf32 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf32.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf32.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf32 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf32.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf32.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf32's list type is read once.
                    Select Case Rtf32.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf32 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf32 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf32 is refreshed.
                    Rtf32.UpdateObjects()
                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the last of the ten boxes on competitor 8.
                    If Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf33 is the tenth and last box tested on tab 7. If none of Rtf24 to
                        ' Rtf33 has focus, the toolbar keeps its state.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf33 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf33.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf33 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf33 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a combo name, Rtf33 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf33.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf33 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf33.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf33.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf33.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf33.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf33.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf33's list type is read once.
                    Select Case Rtf33.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf33 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf33 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf33 is refreshed.
                    Rtf33.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 8 Then ' CONCORRENTE 9
                ' Competitor 9 (tab 8) has five boxes, tested in the order Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' This reads Rtf34 with the shared rules.
                    If Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 8 holds Rtf34 to Rtf38, and Rtf34 is tested first. A left-aligned
                        ' paragraph here rewrites the whole alignment group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf34 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf34.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf34 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf34 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for every box on tab 8.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf34 comes from the combo family, whatever font Rtf34
                        ' uses.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf34 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf34.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf34 is tested independently of bold.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf34.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf34.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf34.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled stays as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf34's list type is read once.
                    Select Case Rtf34.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf34 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf34 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf34 is refreshed, and Rtf35 to Rtf38 are not touched.
                    Rtf34.UpdateObjects()
                ElseIf Rtf35.Focused Then
                    ' Reached only when Rtf34 does not have focus, and this reads Rtf35.
                    If Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf35 is read only when Rtf34 lacks focus. The alignment group is
                        ' rewritten from Rtf35.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf35 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf35.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf35 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf35 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' No combo name means no family test for Rtf35.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf35 is built from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf35 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf35.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf35.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf35 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf35.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf35.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf35's list type is read once.
                    Select Case Rtf35.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf35 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf35 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf35 is refreshed.
                    Rtf35.UpdateObjects()
                ElseIf Rtf36.Focused Then
                    ' Reached when neither Rtf34 nor Rtf35 has focus, and this reads Rtf36.
                    If Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf36 is reached when neither Rtf34 nor Rtf35 has focus. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf36 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf36.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf36 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf36 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf36.
                    If cboFontName.Text <> "" Then
                        ' Rtf36's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf36 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf36.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf36.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf36.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf36 shows checked only if the family has
                        ' a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf36.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf36's list type is read once.
                    Select Case Rtf36.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf36 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf36 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf36 is refreshed.
                    Rtf36.UpdateObjects()
                ElseIf Rtf37.Focused Then
                    ' Reached when none of Rtf34 to Rtf36 has focus, and this reads Rtf37.
                    If Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf37 is reached when none of Rtf34 to Rtf36 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf37 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf37.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf37 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf37 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a combo name, Rtf37 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf37.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf37 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf37.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf37 is decided separately.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf37.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf37.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf37.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf37's list type is read once.
                    Select Case Rtf37.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf37 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf37 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf37 is refreshed.
                    Rtf37.UpdateObjects()
                ElseIf Rtf38.Focused Then
                    ' Rtf38 is the last box tested on competitor 9.
                    If Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf38 is last on tab 8. If none of Rtf34 to Rtf38 has focus, nothing on
                        ' the toolbar changes.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf38 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf38.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf38 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf38 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf38.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf38 comes from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf38 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf38.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf38.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf38 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf38.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf38.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf38's list type is read once.
                    Select Case Rtf38.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf38 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf38 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf38 is refreshed.
                    Rtf38.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 9 Then ' CONCORRENTE 10
                ' Competitor 10 (tab 9) has five boxes, tested in the order Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' This reads Rtf39 with the shared rules.
                    If Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 9 holds Rtf39 to Rtf43, and Rtf39 is tested first. A left-aligned
                        ' paragraph here rewrites the alignment group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf39 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf39.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf39 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf39 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for every box on tab 9.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf39 follows the combo family, not Rtf39's own font.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf39 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf39.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf39.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf39.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf39.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf39.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf39's list type is read once.
                    Select Case Rtf39.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf39 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf39 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf39 is refreshed, and Rtf40 to Rtf43 are not touched.
                    Rtf39.UpdateObjects()
                ElseIf Rtf40.Focused Then
                    ' Reached only when Rtf39 does not have focus, and this reads Rtf40.
                    If Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf40 is read only when Rtf39 lacks focus. All four alignment buttons
                        ' are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf40 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf40.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf40 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf40 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' No combo name means no family test for Rtf40.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf40 is built from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf40 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf40.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf40 is tested independently.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf40.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf40.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf40.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf40's list type is read once.
                    Select Case Rtf40.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf40 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf40 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf40 is refreshed.
                    Rtf40.UpdateObjects()
                ElseIf Rtf41.Focused Then
                    ' Reached when neither Rtf39 nor Rtf40 has focus, and this reads Rtf41.
                    If Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf41 is reached when neither Rtf39 nor Rtf40 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf41 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf41.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf41 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf41 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf41.
                    If cboFontName.Text <> "" Then
                        ' Rtf41's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf41 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf41.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf41.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf41 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf41.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf41.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf41's list type is read once.
                    Select Case Rtf41.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf41 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf41 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf41 is refreshed.
                    Rtf41.UpdateObjects()
                ElseIf Rtf42.Focused Then
                    ' Reached when none of Rtf39 to Rtf41 has focus, and this reads Rtf42.
                    If Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf42 is reached when none of Rtf39 to Rtf41 has focus. All four
                        ' alignment buttons are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf42 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf42.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf42 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf42 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a combo name, Rtf42 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf42.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf42 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf42.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf42.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf42.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf42 shows checked only if the family has
                        ' a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf42.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf42's list type is read once.
                    Select Case Rtf42.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf42 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf42 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf42 is refreshed.
                    Rtf42.UpdateObjects()
                ElseIf Rtf43.Focused Then
                    ' Rtf43 is the last box tested on competitor 10.
                    If Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf43 is last on tab 9. If none of Rtf39 to Rtf43 has focus, the toolbar
                        ' keeps its state.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf43 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf43.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf43 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf43 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf43.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf43 comes from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf43 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf43.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf43 is decided separately.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf43.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf43.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf43.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its previous value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf43's list type is read once.
                    Select Case Rtf43.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf43 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf43 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf43 is refreshed.
                    Rtf43.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 10 Then ' CONCORRENTE 11
                ' Competitor 11 (tab 10) has four boxes, tested in the order Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' This reads Rtf44 with the shared rules.
                    If Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Tab 10 holds Rtf44 to Rtf47, and Rtf44 is tested first. A left-aligned
                        ' paragraph here rewrites the alignment group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf44 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf44.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf44 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf44 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for every box on tab 10.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf44 follows the combo family, whatever font Rtf44's
                        ' text uses.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf44 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf44.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf44.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf44 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf44.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf44.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf44's list type is read once.
                    Select Case Rtf44.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case letters in Rtf44 clear both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf44 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf44 is refreshed, and Rtf45 to Rtf47 are not touched.
                    Rtf44.UpdateObjects()
                ElseIf Rtf45.Focused Then
                    ' Reached only when Rtf44 does not have focus, and this reads Rtf45.
                    If Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf45 is read only when Rtf44 lacks focus. All four alignment buttons
                        ' are rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf45 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf45.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf45 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf45 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' No combo name means no family test for Rtf45.
                    If cboFontName.Text <> "" Then
                        ' The family for Rtf45 is built from the combo text.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf45 is enabled only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf45.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf45.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf45.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A family without a strikeout face greys btnStrikeThrough for Rtf45.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf45.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf45's list type is read once.
                    Select Case Rtf45.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf45 clears both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf45 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf45 is refreshed.
                    Rtf45.UpdateObjects()
                ElseIf Rtf46.Focused Then
                    ' Reached when neither Rtf44 nor Rtf45 has focus, and this reads Rtf46.
                    If Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf46 is reached when neither Rtf44 nor Rtf45 has focus. The alignment
                        ' group is rewritten.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf46 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf46.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf46 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values in Rtf46 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf46.
                    If cboFontName.Text <> "" Then
                        ' Rtf46's availability follows the combo family.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf46 is mirrored only when the family has a bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf46.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf46 is tested independently.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf46.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf46.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf46.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the checks.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf46's list type is read once.
                    Select Case Rtf46.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Upper-case lettered lists in Rtf46 clear both buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf46 checks the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf46 is refreshed.
                    Rtf46.UpdateObjects()
                ElseIf Rtf47.Focused Then
                    ' Rtf47 is the last box tested on competitor 11.
                    If Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf47 is last on tab 10. If none of Rtf44 to Rtf47 has focus, nothing on
                        ' the toolbar changes.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf47 checks only bAlignRight.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf47.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justify in Rtf47 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown alignments in Rtf47 show as left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' Without a combo name, Rtf47 gets no family test.
                    If cboFontName.Text <> "" Then
                        ' The combo family decides availability for Rtf47.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf47 is greyed when the family has no bold face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf47.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf47.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf47 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf47.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf47.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed here.
                        aFont.Dispose()
                    Else
                        ' The checks are cleared, and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf47's list type is read once.
                    Select Case Rtf47.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' Lower-case Roman numbering in Rtf47 clears both list buttons.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf47 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Only Rtf47 is refreshed.
                    Rtf47.UpdateObjects()
                End If
            ElseIf tabConc.SelectedIndex = 11 Then ' CONCORRENTE 12
                ' Competitor 12 (tab 11) has a single box, Rtf48. Any other selected tab index
                ' matches no branch, and the handler does nothing.
                If Rtf48.Focused Then
                    ' This reads Rtf48 with the shared alignment, style and list rules.
                    If Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                        ' Rtf48 is the only box on tab 11, so this Focused test alone decides
                        ' whether the tab updates the toolbar. A left-aligned paragraph rewrites
                        ' the whole alignment group.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                        ' A centred paragraph in Rtf48 checks only bAlignCenter.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                        ' A right-aligned paragraph in Rtf48 is matched on the third read of
                        ' SelectionAlignment.
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf Rtf48.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                        ' Justified text in Rtf48 checks only bJustify.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unknown values from Rtf48 show as left, as in every other box.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' An empty combo skips the family test for Rtf48, and the Else below only
                    ' clears the checks.
                    If cboFontName.Text <> "" Then
                        ' Availability for Rtf48 comes from the combo family, not from the font in
                        ' Rtf48. A name that is not installed throws here and leaves the style and
                        ' list buttons from the previous selection.
                        Dim aFont As New System.Drawing.FontFamily(cboFontName.Text)

                        ' Bold for Rtf48 is enabled and mirrored only when the family has a bold
                        ' face.
                        If aFont.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf48.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic for Rtf48 is tested independently, so it can be enabled while
                        ' bold is greyed.
                        If aFont.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf48.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline for Rtf48 is shown only when the family has an underline face.
                        If aFont.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf48.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' A struck-through selection in Rtf48 shows checked only if the family has
                        ' a strikeout face.
                        If aFont.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf48.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the four checks on the normal path.
                        aFont.Dispose()
                    Else
                        ' With the combo empty, the checks are cleared and Enabled keeps whatever
                        ' the previous event set.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf48's list type is read once, and at most one Case runs.
                    Select Case Rtf48.SelectionListType.Type
                        Case ExtendedRichTextBox.ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A lettered list in Rtf48 shows neither list button checked.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False
                        ' A bulleted paragraph in Rtf48 checks only the bulleted button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True
                        ' A Numbered paragraph in Rtf48 checks only the numbered button.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                        ' A Custom list in Rtf48 checks the numbered button, the same as Numbered.
                        Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False
                    End Select

                    ' Rtf48 is refreshed last, and only when every step above in this branch ran
                    ' without an exception.
                    Rtf48.UpdateObjects()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
