' Keeps the shared formatting toolbar in step with whichever rich-text editor on the customer form
' holds the caret. One handler is wired to the SelectionChanged event of 43 editors, rtfDoc plus
' Rtf1 to Rtf42, and it ignores the sender. It takes the selected page of tabCliente, then the
' editor on that page whose Focused property is true. For that editor it sets the four alignment
' buttons, the four character-style buttons and the two list buttons, then calls the editor's
' UpdateObjects. Only the rtfDoc branch, tested under tab index 8, also updates the ruler and the
' font name and size boxes; the form's yStopCBOs flag turns the whole refresh off.
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports caSharp
Imports caSharp.Records
Imports caSharp.ExtendedRichTextBox

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "Editor de RichTextBox"

    ''' <summary>
    ''' The branches pair tab index 8 with rtfDoc, 0 with Rtf1 and Rtf2, 1 with Rtf3 to Rtf8, 2 with
    ''' Rtf9 and Rtf10, 3 with Rtf11 to Rtf16, 4 with Rtf17 to Rtf22, 5 with Rtf23 to Rtf29, 6 with
    ''' Rtf30 to Rtf36, and 7 with Rtf37 to Rtf42. A new editor needs both a Handles entry and a
    ''' branch under its index. An editor that has a Handles entry but no branch never drives the
    ''' toolbar. Any other SelectedIndex, including -1 when no page is selected, changes nothing.
    ''' </summary>
    Private Sub rtfDoc_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles rtfDoc.SelectionChanged,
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
                                                                                                 Rtf42.SelectionChanged

        ' While yStopCBOs is True the handler returns before reading any editor, so every button,
        ' box and ruler value stays as it was. Nothing here resets the flag, so code that sets it
        ' must clear it again, or the toolbar stops following the caret in every editor.
        If yStopCBOs Then Exit Sub
        ' One Try covers every branch, and its Catch at the end discards the exception. If a step
        ' fails partway, the buttons already written keep their new values and the rest keep the
        ' values from the previous call. UpdateObjects for that editor is not reached.
        Try
            ' Index 8 is tested first, and it is the only branch that writes the ruler, the tab
            ' marks and the two font boxes. Because the sender is ignored, a SelectionChanged
            ' raised by an editor on another page still refreshes from the focused editor on the
            ' selected page, or does nothing if no editor there is focused.
            If tabCliente.SelectedIndex = 8 Then
                ' Focused is true only for the control that holds input focus. While the caret
                ' sits in a toolbar box or any other control, this branch is skipped and the
                ' toolbar keeps its state.
                If rtfDoc.Focused Then
                    ' The alignment chain checks exactly one of the four alignment buttons on
                    ' every path. SelectionAlignment is read up to four times, once per
                    ' comparison, until a match is found.
                    If (rtfDoc.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (rtfDoc.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (rtfDoc.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (rtfDoc.SelectionAlignment = RichTextAlign.Justify) Then
                        ' Inside a branch the order of the four assignments does not matter; only
                        ' the final state is seen. This branch leaves Justify as the one checked
                        ' button, after three failed comparisons.
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' This Else writes the same values as the Left branch. For the toolbar, an
                        ' alignment outside the four named values therefore cannot be told apart
                        ' from Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' SelectionTabs gives the selected paragraph's tab stops in pixels, and they
                    ' go to the ruler unchanged, so the ruler must treat them as pixels. Unlike
                    ' the indents further down, this call runs on every refresh of rtfDoc, with no
                    ' length guard.
                    rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

                    ' Each font box has its own Try. If reading SelectionFont2 or its Size throws,
                    ' only that box is blanked, and the refresh goes on to the style buttons.
                    Try
                        ' Convert.ToInt32 on a Single rounds to the nearest whole number and sends
                        ' exact halves to the even neighbour. So 10.5 shows as 10, 11.5 as 12 and
                        ' 9.75 as 10, and the box never shows a fractional size.
                        cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString
                    Catch
                        ' Assigning Nothing leaves the box empty, so it does not keep a size from
                        ' an earlier selection.
                        cboFontSize.Text = Nothing
                    End Try

                    Try
                        ' The name written here is the input to the style tests below, which read
                        ' cboFontName.Text instead of the editor. This assignment must stay ahead
                        ' of those tests.
                        cboFontName.Text = rtfDoc.SelectionFont2.Name
                    Catch
                        cboFontName.Text = Nothing
                    End Try

                    ' In Visual Basic a Nothing string compares equal to "", so a blank name and a
                    ' failed read both take the Else path.
                    If cboFontName.Text <> "" Then
                        ' FontFamily takes a family name. For a name that is not an installed
                        ' family it throws ArgumentException, and the outer Catch then skips the
                        ' indents, the list buttons and UpdateObjects.
                        Dim fonts As FontFamily = New FontFamily(cboFontName.Text)
                        ' Each style button is enabled only if the family reports that style, and
                        ' only then does its Checked state copy the matching flag of
                        ' SelectionCharStyle. A disabled button is always left unchecked.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                        Else
                            ' Disabling together with unchecking keeps the user from applying bold
                            ' to a family for which IsStyleAvailable reports no bold face.
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested against the same family object. Its result is
                        ' independent of the bold test, so any mix of enabled and disabled buttons
                        ' can result.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is decided by the same family query, not by the editor, so the
                        ' button can be greyed even when the selected text is underlined.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four queries, and the family is not used
                        ' again after it.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' FontFamily wraps an unmanaged GDI+ object, so it is released after its
                        ' last use. This is a plain call rather than a Using block, so it runs
                        ' only when all four tests finish without throwing.
                        fonts.Dispose()
                    Else
                        ' This path clears the four Checked flags but leaves Enabled alone. Each
                        ' button keeps the enabled state the previous refresh gave it.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Indents are copied only when the selection is at least two characters
                    ' shorter than the text. With 100 characters, a selection of 98 updates the
                    ' ruler but 99 or 100 does not. An empty or one-character document never
                    ' passes, because 0 < -1 and 0 < 0 are both false. In the skipped cases the
                    ' ruler keeps its previous indents.
                    If rtfDoc.SelectionLength < Me.rtfDoc.TextLength - 1 Then
                        ' The editor's indent is divided by the ruler's DotsPerMillimeter, and
                        ' CInt rounds exact halves to even. With a factor of 4, an indent of 30
                        ' gives 7.5 and becomes 8, while 26 gives 6.5 and becomes 6.
                        rulerDoc.LeftIndent = CInt(rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter)
                        ' The editor measures the hanging indent from SelectionIndent, but the
                        ' ruler takes the hanging marker on its own scale. The converted
                        ' LeftIndent is therefore added back, so the line above must run first.
                        ' With a factor of 4, an indent of 40 and a hanging indent of 20 give
                        ' LeftIndent 10 and LeftHangingIndent 5 + 10 = 15. A negative hanging
                        ' indent puts the marker left of the indent.
                        rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) _
                            + rulerDoc.LeftIndent
                        ' The right indent is converted with the same factor and rounding, with no
                        ' offset, because the editor measures it from the right edge on its own.
                        rulerDoc.RightIndent = CInt(rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter)
                    End If

                    ' None, LowerLetter and UpperLetter all clear both list
                    ' buttons. A type named in no Case leaves both buttons as they were.
                    Select Case rtfDoc.SelectionListType.Type
                        ' A paragraph that belongs to no list turns both list buttons off,
                        ' whatever an earlier refresh left checked.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Checking the bulleted button here also unchecks the numbered one, so the
                        ' two never show as checked together.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only types that check the
                        ' numbered button.
                        Case ParaListStyle.ListType.Numbered
                            ' A paragraph switched from bullets to numbering shows only the
                            ' numbered button, because this case also clears the bulleted one.
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered display. The toolbar has no third list
                        ' button, so a custom list looks the same as a numbered one here.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on rtfDoc runs only after the ruler, the font boxes and every
                    ' button have been written. It is skipped whenever an earlier step throws.
                    rtfDoc.UpdateObjects()
                End If

            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Tab index 0 pairs with Rtf1 and Rtf2. Only one control can hold focus, so at
                ' most one of the two branches runs. When focus is elsewhere, for example in a
                ' toolbar box, neither runs and the toolbar stays as it was.
                If Rtf1.Focused Then
                    ' From here on only the shared buttons are written. The ruler, its tab marks
                    ' and the font name and size boxes keep whatever the last rtfDoc refresh put
                    ' in them.
                    If (Rtf1.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf1.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf1.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf1.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any SelectionAlignment outside the four named values ends here and is
                        ' shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf1's selection font; a
                    ' selection of several fonts has none.
                    If Rtf1.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf1.SelectionFont, not from cboFontName, so
                        ' the font box plays no part outside rtfDoc. A name that is not an
                        ' installed family makes this constructor throw, and the outer Catch skips
                        ' the rest of the branch, including UpdateObjects.
                        Dim fonts As FontFamily = New FontFamily(Rtf1.SelectionFont.Name)
                        ' For each style, the button is enabled only when the family has that
                        ' face, and then its Checked state copies SelectionCharStyle for Rtf1's
                        ' selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf1.SelectionCharStyle.Bold
                        Else
                            ' Disabling and unchecking together keep the bold button from offering
                            ' or showing a weight that the family does not report.
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf1.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf1.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Example: if IsStyleAvailable were True for Bold and False for the other
                        ' three, Bold would stay enabled and mirrored while Italic, Underline and
                        ' Strikeout ended disabled and unchecked.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf1.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' A new family is built and released on every refresh, so nothing is
                        ' cached between caret moves in Rtf1.
                        fonts.Dispose()
                    Else
                        ' Only Checked is cleared here. A button greyed for an earlier font stays
                        ' greyed while Rtf1's selection has no single font.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Only Bullet checks the bulleted button. LowerLetter and
                    ' UpperLetter clear both buttons, and an unlisted type leaves both unchanged.
                    Select Case Rtf1.SelectionListType.Type
                        ' A paragraph that is not in a list leaves both list buttons unchecked.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' This case unchecks the numbered button as it checks the bulleted one, so
                        ' exactly one list button is on afterwards.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only types shown as numbered.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom lists are shown through the numbered button; there is no separate
                        ' custom state.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf1 runs after the alignment, style and list buttons are
                    ' settled. It is skipped if any earlier step throws.
                    Rtf1.UpdateObjects()
                ElseIf Rtf2.Focused Then
                    ' This branch runs when Rtf2, the second editor paired with tab index 0, holds
                    ' focus. All four alignment flags are written on every path, so nothing is
                    ' left over from Rtf1's last paragraph.
                    If (Rtf2.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf2.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf2.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf2.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' This fallback writes the same four values as the Left branch, so an
                        ' alignment the chain does not name looks like Left on the toolbar.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf2's selection font; a
                    ' selection of several fonts has none.
                    If Rtf2.SelectionFont IsNot Nothing Then
                        ' One family object, built from the name of Rtf2's selection font, answers
                        ' all four IsStyleAvailable queries below.
                        Dim fonts As FontFamily = New FontFamily(Rtf2.SelectionFont.Name)
                        ' The bold flag is read from Rtf2.SelectionCharStyle only after the family
                        ' is known to offer bold, so a disabled button is never checked.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf2.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf2.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf2.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout follows the same rule as the other three: if the family has no
                        ' such face, the button is unusable.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf2.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' If a style test throws first, the outer Catch is reached and this
                        ' Dispose is not.
                        fonts.Dispose()
                    Else
                        ' When Rtf2 reports no single selection font, no family is built. The four
                        ' style buttons are unchecked, and their enabled states are left as they
                        ' were.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf2's list state is read once from SelectionListType.Type. Every matched
                    ' case writes both list buttons, never just one.
                    Select Case Rtf2.SelectionListType.Type
                        ' A paragraph outside any list turns both list buttons off.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' A bulleted paragraph in Rtf2 shows the bulleted button alone.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed exactly like Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf2's UpdateObjects is the last step of this branch and runs only if
                    ' nothing above threw.
                    Rtf2.UpdateObjects()
                End If

            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab index 1 holds six editors, Rtf3 to Rtf8, tested in that order. The one whose
                ' Focused is true drives the toolbar. Another editor on this page would need both
                ' a Handles entry and its own ElseIf below.
                If Rtf3.Focused Then
                    ' Trace: a centred paragraph in Rtf3 fails the Left test, passes Center, and
                    ' leaves bAlignCenter as the only checked alignment button.
                    If (Rtf3.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf3.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf3.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf3.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignment values outside the four named cases fall through to this Left
                        ' display.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf3's selection font; a
                    ' selection of several fonts has none.
                    If Rtf3.SelectionFont IsNot Nothing Then
                        ' Rtf3's selection font gives the family name. If the constructor rejects
                        ' that name, the refresh ends at the outer Catch.
                        Dim fonts As FontFamily = New FontFamily(Rtf3.SelectionFont.Name)
                        ' Bold is usable only if the family offers it. The checked state then
                        ' reflects Rtf3's selection, not the previous editor's.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf3.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is decided independently of Bold, against the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf3.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf3.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' The strikeout button is greyed whenever the family does not report that
                        ' style, even if the selected text carries it.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf3.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the four queries are done. A new one is
                        ' built on the next refresh.
                        fonts.Dispose()
                    Else
                        ' With no single selection font in Rtf3, only the Checked flags are
                        ' cleared. Enabled keeps its last value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both list buttons. An
                    ' unlisted type changes neither.
                    Select Case Rtf3.SelectionListType.Type
                        ' None clears both list buttons for Rtf3's paragraph.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet is the case that checks btnBulletedList, and it clears
                        ' btnNumberedList at the same time.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' A numbered paragraph in Rtf3 shows only the numbered button, with the
                        ' bulleted one cleared.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf3's UpdateObjects runs after every toolbar value is written and is
                    ' skipped if an earlier step threw.
                    Rtf3.UpdateObjects()
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is the second editor tested under tab index 1, reached only when Rtf3
                    ' does not hold focus. The four alignment buttons are rewritten as a whole
                    ' set.
                    If (Rtf4.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf4.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf4.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf4.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' The Else mirrors the Left branch value for value, so unnamed alignments
                        ' display as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf4's selection font; a
                    ' selection of several fonts has none.
                    If Rtf4.SelectionFont IsNot Nothing Then
                        ' The family is built from Rtf4.SelectionFont.Name. A name the system does
                        ' not list as a family throws ArgumentException and ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf4.SelectionFont.Name)
                        ' Example: for a bold paragraph in a family that offers bold, btnBold ends
                        ' enabled and checked. If the family had no bold face, it would end
                        ' disabled and unchecked, whatever the text says.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf4.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' The italic query uses the same family, so its answer depends only on the
                        ' font name.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf4.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability comes from the family, while the checked value
                        ' comes from Rtf4.SelectionCharStyle.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf4.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last query before the family is released.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf4.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' Dispose frees the GDI+ family right after the last query for Rtf4.
                        fonts.Dispose()
                    Else
                        ' This path does not enable or disable any style button. A greyed button
                        ' stays greyed until Rtf4's selection again has one font.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf4's list type is matched once. Each case writes both list buttons, so the
                    ' pair always ends consistent after a match.
                    Select Case Rtf4.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Only a bulleted paragraph turns btnBulletedList on.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom mark the selection as numbered.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom and Numbered share the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf4 is the closing step of this branch.
                    Rtf4.UpdateObjects()
                ElseIf Rtf5.Focused Then
                    ' Rtf5 is the third editor on tab index 1. Only one of Rtf3 to Rtf8 can be
                    ' focused at a time, so the ElseIf order only decides which test succeeds
                    ' first.
                    If (Rtf5.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf5.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf5.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf5.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' A value not matched by the four comparisons above is shown as Left
                        ' alignment.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf5's selection font; a
                    ' selection of several fonts has none.
                    If Rtf5.SelectionFont IsNot Nothing Then
                        ' The family for the style tests is taken from Rtf5's selection font name,
                        ' not from cboFontName.
                        Dim fonts As FontFamily = New FontFamily(Rtf5.SelectionFont.Name)
                        ' The bold button is enabled and mirrored only for a family that offers
                        ' bold. Otherwise it is both greyed and unchecked.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf5.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same enable-then-mirror pattern, using
                        ' Rtf5.SelectionCharStyle.Italic.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf5.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is tested independently, so a family can allow underline while
                        ' refusing bold or italic.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf5.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout availability completes the four checks for Rtf5's font.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf5.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the fourth query. It is not kept for the
                        ' next refresh.
                        fonts.Dispose()
                    Else
                        ' With no single font, the style buttons are unchecked but keep their
                        ' enabled state from earlier.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf5's paragraph list type drives the two list buttons through the cases
                    ' below.
                    Select Case Rtf5.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' The bulleted case checks btnBulletedList and clears btnNumberedList.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered covers Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered, the same as the Numbered case above it.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf5's UpdateObjects runs only if every step above succeeded.
                    Rtf5.UpdateObjects()
                ElseIf Rtf6.Focused Then
                    ' Rtf6, the fourth editor under tab index 1, drives the toolbar when it holds
                    ' focus. Each alignment branch writes all four buttons.
                    If (Rtf6.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf6.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf6.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf6.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unmatched alignment values display as Left, with the same four
                        ' assignments as the first branch.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf6's selection font; a
                    ' selection of several fonts has none.
                    If Rtf6.SelectionFont IsNot Nothing Then
                        ' Rtf6's selection font names the family. An unknown family name throws,
                        ' and the refresh stops at the outer Catch.
                        Dim fonts As FontFamily = New FontFamily(Rtf6.SelectionFont.Name)
                        ' For Rtf6, bold is offered only when the family has a bold face, and its
                        ' state is then copied from the selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf6.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family and the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf6.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button's enabled state depends only on the family, not on
                        ' whether the text is underlined.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf6.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four style checks for Rtf6.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf6.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family object for Rtf6 is disposed before the list buttons are
                        ' handled.
                        fonts.Dispose()
                    Else
                        ' When Rtf6's selection has no single font, the Checked flags are cleared
                        ' and Enabled is left unchanged.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' The list buttons for Rtf6 are set from one reading of
                    ' SelectionListType.Type.
                    Select Case Rtf6.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights btnBulletedList and clears the numbered button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered checks the numbered button and clears the bulleted one.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered button with Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf6's UpdateObjects runs after the list buttons are set.
                    Rtf6.UpdateObjects()
                ElseIf Rtf7.Focused Then
                    ' Rtf7, the fifth editor on tab index 1, runs this branch when focused. From
                    ' here the toolbar reflects Rtf7's paragraph alone.
                    If (Rtf7.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf7.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf7.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf7.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' The fallback shows Left for any alignment the chain does not name.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf7's selection font; a
                    ' selection of several fonts has none.
                    If Rtf7.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf7.SelectionFont. Only the installed-family
                        ' check in the constructor can stop the branch here.
                        Dim fonts As FontFamily = New FontFamily(Rtf7.SelectionFont.Name)
                        ' Bold becomes usable for Rtf7 only with a family that reports bold. Its
                        ' checked state then follows the selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf7.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested against the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf7.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline query is independent of the earlier two.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf7.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' The strikeout button is disabled and unchecked whenever the family lacks
                        ' that style.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf7.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the four checks for Rtf7 are done.
                        fonts.Dispose()
                    Else
                        ' Only Checked is cleared when Rtf7's selection spans several fonts; each
                        ' button keeps its enabled state.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types change nothing.
                    Select Case Rtf7.SelectionListType.Type
                        ' A paragraph with no list type clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' The bulleted case is the one that turns btnBulletedList on.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Only Numbered and Custom count as numbered here.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown through the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf7 ends the branch and runs only if nothing above threw.
                    Rtf7.UpdateObjects()
                ElseIf Rtf8.Focused Then
                    ' Rtf8 is the last of the six editors tested under tab index 1. If none of
                    ' Rtf3 to Rtf8 is focused, the refresh does nothing.
                    If (Rtf8.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf8.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf8.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf8.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments not matched above are displayed as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf8's selection font; a
                    ' selection of several fonts has none.
                    If Rtf8.SelectionFont IsNot Nothing Then
                        ' Rtf8's selection font gives the family. A name that is not an installed
                        ' family throws, and the outer Catch ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf8.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family with a bold face.
                        ' Otherwise it is greyed and cleared.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf8.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule with the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf8.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability is taken from the family, its state from Rtf8's
                        ' selection.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf8.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' The strikeout query is the final use of the family.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf8.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed before the list buttons are handled.
                        fonts.Dispose()
                    Else
                        ' With no single selection font, Enabled is left as it was and only
                        ' Checked is cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf8's list type is read once and matched against the cases below.
                    Select Case Rtf8.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked for Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom lists share the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf8's UpdateObjects closes the tab index 1 branches.
                    Rtf8.UpdateObjects()
                End If

            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab index 2 pairs with Rtf9 and Rtf10. At most one of the two branches runs, and
                ' none does while focus is outside both.
                If Rtf9.Focused Then
                    ' Trace: a justified paragraph in Rtf9 misses Left, Center and Right, matches
                    ' Justify on the fourth comparison, and ends with only bJustify checked.
                    If (Rtf9.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf9.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf9.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf9.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any other alignment value is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf9's selection font; a
                    ' selection of several fonts has none.
                    If Rtf9.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf9.SelectionFont.Name. An uninstalled name
                        ' throws ArgumentException.
                        Dim fonts As FontFamily = New FontFamily(Rtf9.SelectionFont.Name)
                        ' For Rtf9, bold is offered only when the family reports it. The button
                        ' then copies the selection's bold flag.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf9.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' The italic check shares the family object with the bold check.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf9.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf9.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout completes the four style checks for Rtf9.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf9.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once its last query returns.
                        fonts.Dispose()
                    Else
                        ' Without a single font, Rtf9's style buttons are unchecked and keep their
                        ' enabled state.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf9's list type sets both list buttons in every matched case.
                    Select Case Rtf9.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' A bulleted paragraph shows the bulleted button alone.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' A numbered paragraph shows the numbered button alone.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom gets the same numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf9's UpdateObjects runs only after every toolbar value is in place.
                    Rtf9.UpdateObjects()
                ElseIf Rtf10.Focused Then
                    ' Rtf10 is the second editor under tab index 2 and runs this branch when Rtf9
                    ' is not the focused control. All four alignment flags are rewritten.
                    If (Rtf10.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf10.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf10.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf10.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' The Left display is the fallback for any unnamed alignment.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf10's selection font; a
                    ' selection of several fonts has none.
                    If Rtf10.SelectionFont IsNot Nothing Then
                        ' Rtf10's selection font gives the family. If the constructor throws, the
                        ' outer Catch skips the rest of this branch.
                        Dim fonts As FontFamily = New FontFamily(Rtf10.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face. Its state
                        ' mirrors Rtf10's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf10.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf10.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is checked independently against the same family.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf10.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last style query for Rtf10.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf10.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family object is released after the four checks.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked only. Enabled stays as an earlier refresh left
                        ' it.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf10's list type drives both list buttons.
                    Select Case Rtf10.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom lists display as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf10 finishes the tab index 2 handling.
                    Rtf10.UpdateObjects()
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab index 3 holds Rtf11 to Rtf16, tested in order. The first focused one drives
                ' the toolbar, and if none is focused the toolbar stays unchanged.
                If Rtf11.Focused Then
                    ' Rtf11's alignment picks one of four branches. Each branch writes all four
                    ' buttons, leaving exactly one checked.
                    If (Rtf11.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf11.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf11.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf11.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignment values are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf11's selection font; a
                    ' selection of several fonts has none.
                    If Rtf11.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf11's selection font. An uninstalled name throws
                        ' and ends the refresh through the outer Catch.
                        Dim fonts As FontFamily = New FontFamily(Rtf11.SelectionFont.Name)
                        ' Example: in a family without a bold face, a bold-looking selection still
                        ' leaves btnBold greyed and unchecked, because availability is tested
                        ' before the selection is read.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf11.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family and the same enable-then-mirror order.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf11.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is decided by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf11.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth and last check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf11.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks for Rtf11 are done.
                        fonts.Dispose()
                    Else
                        ' When Rtf11 has no single selection font, Checked is cleared and Enabled
                        ' is left as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types leave them as they were.
                    Select Case Rtf11.SelectionListType.Type
                        ' A paragraph outside any list leaves both list buttons off.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only numbered types.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf11's UpdateObjects runs after the list buttons are set.
                    Rtf11.UpdateObjects()
                ElseIf Rtf12.Focused Then
                    ' Rtf12 is the second editor under tab index 3. Its branch writes every shared
                    ' button again, so nothing from Rtf11 remains.
                    If (Rtf12.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf12.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf12.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf12.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' The fallback shows Left for any alignment not matched above.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf12's selection font; a
                    ' selection of several fonts has none.
                    If Rtf12.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf12.SelectionFont. The constructor throws
                        ' for a name that is not an installed family.
                        Dim fonts As FontFamily = New FontFamily(Rtf12.SelectionFont.Name)
                        ' The bold button is enabled and mirrored only when the family offers
                        ' bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf12.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' The italic check reuses the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf12.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability depends on the family only.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf12.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is checked last.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf12.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the strikeout query.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf12, only the Checked flags are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf12's list type is matched once, and each matched case sets both buttons.
                    Select Case Rtf12.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet turns on btnBulletedList and turns off btnNumberedList.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered turns on btnNumberedList and clears the bulleted button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown the same way as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf12 is the final call of this branch.
                    Rtf12.UpdateObjects()
                ElseIf Rtf13.Focused Then
                    ' Rtf13 is the third editor on tab index 3 and runs this branch when it holds
                    ' focus.
                    If (Rtf13.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf13.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf13.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf13.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' This Else shows Left for any unnamed alignment.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf13's selection font; a
                    ' selection of several fonts has none.
                    If Rtf13.SelectionFont IsNot Nothing Then
                        ' Rtf13's selection font names the family. An unknown name stops the
                        ' refresh through the outer Catch.
                        Dim fonts As FontFamily = New FontFamily(Rtf13.SelectionFont.Name)
                        ' Bold is usable only if the family has a bold face. The checked state
                        ' then follows Rtf13's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf13.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule with the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf13.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf13.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four checks.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf13.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks are complete.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf13, the style buttons are unchecked and their
                        ' enabled states kept.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf13's list type sets the two list buttons.
                    Select Case Rtf13.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' A bulleted paragraph lights the bulleted button alone.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is shown for Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf13's UpdateObjects runs only if nothing above threw.
                    Rtf13.UpdateObjects()
                ElseIf Rtf14.Focused Then
                    ' Rtf14, the fourth editor under tab index 3, drives the toolbar when focused.
                    If (Rtf14.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf14.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf14.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf14.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments the chain does not name are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf14's selection font; a
                    ' selection of several fonts has none.
                    If Rtf14.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf14's selection font, and the constructor
                        ' rejects names that are not installed families.
                        Dim fonts As FontFamily = New FontFamily(Rtf14.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family that offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf14.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf14.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline result does not depend on the bold and italic results.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf14.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four queries.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf14.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once its four queries are done.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked and leaves Enabled unchanged.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf14's list type is read once for the cases below.
                    Select Case Rtf14.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered sets the numbered button and clears the bulleted one.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf14 closes this branch.
                    Rtf14.UpdateObjects()
                ElseIf Rtf15.Focused Then
                    ' Rtf15 is the fifth editor on tab index 3 and runs this branch when it holds
                    ' focus.
                    If (Rtf15.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf15.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf15.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf15.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unmatched alignment is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf15's selection font; a
                    ' selection of several fonts has none.
                    If Rtf15.SelectionFont IsNot Nothing Then
                        ' The family is built from Rtf15.SelectionFont.Name. If that name is not
                        ' an installed family, the constructor throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf15.SelectionFont.Name)
                        ' Bold is usable only when the family reports it, and it then follows
                        ' Rtf15's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf15.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf15.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The family alone decides whether underline is offered.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf15.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the final check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf15.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the last query.
                        fonts.Dispose()
                    Else
                        ' Without a single font, Rtf15's style buttons lose their checks but keep
                        ' their enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types change nothing.
                    Select Case Rtf15.SelectionListType.Type
                        ' A paragraph outside any list clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Only Numbered and Custom check the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom lists use the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf15's UpdateObjects runs after all buttons are set.
                    Rtf15.UpdateObjects()
                ElseIf Rtf16.Focused Then
                    ' Rtf16 is the last editor tested under tab index 3. If none of Rtf11 to Rtf16
                    ' is focused, the toolbar keeps its state.
                    If (Rtf16.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf16.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf16.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf16.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignments fall back to the Left display.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf16's selection font; a
                    ' selection of several fonts has none.
                    If Rtf16.SelectionFont IsNot Nothing Then
                        ' Rtf16's selection font gives the family. An uninstalled name makes the
                        ' constructor throw.
                        Dim fonts As FontFamily = New FontFamily(Rtf16.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf16.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic shares the family object and the rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf16.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability comes from the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf16.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check before the family is released.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf16.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked and leaves Enabled as an earlier refresh set
                        ' it.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf16's list type is matched once against the cases below.
                    Select Case Rtf16.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf16 closes the tab index 3 handling.
                    Rtf16.UpdateObjects()
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab index 4 holds Rtf17 to Rtf22, tested in order. The first focused one drives
                ' the toolbar.
                If Rtf17.Focused Then
                    ' Rtf17's paragraph alignment selects one branch. Each branch leaves exactly
                    ' one alignment button checked.
                    If (Rtf17.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf17.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf17.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf17.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unnamed alignment is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf17's selection font; a
                    ' selection of several fonts has none.
                    If Rtf17.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf17's selection font. An unknown name throws and
                        ' ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf17.SelectionFont.Name)
                        ' Bold is usable only with a family that reports it, and then mirrors
                        ' Rtf17's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf17.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same pattern.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf17.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf17.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf17.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the strikeout query.
                        fonts.Dispose()
                    Else
                        ' With no single font, the style buttons are unchecked and keep their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf17's list type drives both list buttons.
                    Select Case Rtf17.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only numbered types.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf17's UpdateObjects runs once the toolbar is set.
                    Rtf17.UpdateObjects()
                ElseIf Rtf18.Focused Then
                    ' Rtf18 is the second editor under tab index 4 and runs this branch when
                    ' focused.
                    If (Rtf18.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf18.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf18.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf18.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments the chain does not name are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf18's selection font; a
                    ' selection of several fonts has none.
                    If Rtf18.SelectionFont IsNot Nothing Then
                        ' Rtf18's selection font gives the family. The constructor throws for a
                        ' name that is not installed.
                        Dim fonts As FontFamily = New FontFamily(Rtf18.SelectionFont.Name)
                        ' Bold is offered only for a family with a bold face and then follows
                        ' Rtf18's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf18.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf18.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button depends on the family, not on the text.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf18.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four checks.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf18.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks are done.
                        fonts.Dispose()
                    Else
                        ' Only Checked is cleared here; Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf18's list type is read once for the cases below.
                    Select Case Rtf18.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' A bulleted paragraph lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked for Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom lists share the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf18 ends this branch.
                    Rtf18.UpdateObjects()
                ElseIf Rtf19.Focused Then
                    ' Rtf19, the third editor on tab index 4, drives the toolbar when focused.
                    If (Rtf19.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf19.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf19.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf19.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above shows as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf19's selection font; a
                    ' selection of several fonts has none.
                    If Rtf19.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf19.SelectionFont. An uninstalled name
                        ' throws and the outer Catch ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf19.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family with a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf19.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf19.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The family alone decides whether underline is offered.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf19.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the final style check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf19.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the four queries.
                        fonts.Dispose()
                    Else
                        ' Without a single font, Rtf19's style buttons are unchecked and keep
                        ' their enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types leave them as they were.
                    Select Case Rtf19.SelectionListType.Type
                        ' A paragraph outside any list clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights the numbered button and clears the bulleted one.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf19's UpdateObjects runs after every button is set.
                    Rtf19.UpdateObjects()
                ElseIf Rtf20.Focused Then
                    ' Rtf20 is the fourth editor under tab index 4 and runs this branch when
                    ' focused.
                    If (Rtf20.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf20.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf20.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf20.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignments fall back to Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf20's selection font; a
                    ' selection of several fonts has none.
                    If Rtf20.SelectionFont IsNot Nothing Then
                        ' Rtf20's selection font names the family. A name that is not an installed
                        ' family throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf20.SelectionFont.Name)
                        ' Bold is usable only when the family reports it, and then mirrors Rtf20's
                        ' selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf20.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf20.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability depends only on the family.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf20.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf20.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' This path clears the Checked flags and leaves the enabled states as they
                        ' were.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf20's list type sets both list buttons in every matched case.
                    Select Case Rtf20.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is shown only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf20 runs only if nothing above threw.
                    Rtf20.UpdateObjects()
                ElseIf Rtf21.Focused Then
                    ' Rtf21, the fifth editor on tab index 4, drives the toolbar when it holds
                    ' focus.
                    If (Rtf21.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf21.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf21.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf21.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignment values not named above are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf21's selection font; a
                    ' selection of several fonts has none.
                    If Rtf21.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf21's selection font, and the constructor
                        ' rejects names that are not installed.
                        Dim fonts As FontFamily = New FontFamily(Rtf21.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf21.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is tested on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf21.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline result is independent of the other style checks.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf21.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four queries.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf21.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the final query.
                        fonts.Dispose()
                    Else
                        ' With no single font, only Checked is cleared and Enabled keeps its
                        ' value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf21's list type is read once and matched below.
                    Select Case Rtf21.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet turns on the bulleted button alone.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered turns on the numbered button alone.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf21's UpdateObjects closes this branch.
                    Rtf21.UpdateObjects()
                ElseIf Rtf22.Focused Then
                    ' Rtf22 is the last editor tested under tab index 4. If none of Rtf17 to Rtf22
                    ' is focused, nothing changes.
                    If (Rtf22.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf22.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf22.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf22.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above displays as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf22's selection font; a
                    ' selection of several fonts has none.
                    If Rtf22.SelectionFont IsNot Nothing Then
                        ' Rtf22's selection font gives the family. An unknown name throws, and the
                        ' outer Catch skips the rest.
                        Dim fonts As FontFamily = New FontFamily(Rtf22.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf22.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf22.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf22.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check for Rtf22.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf22.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once its queries are done.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons lose their checks but not their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf22's list type sets the two list buttons.
                    Select Case Rtf22.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf22 finishes the tab index 4 handling.
                    Rtf22.UpdateObjects()
                End If

            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab index 5 holds seven editors, Rtf23 to Rtf29, the most of any page. They are
                ' tested in order until one is focused.
                If Rtf23.Focused Then
                    ' Rtf23's alignment picks one branch. Each branch writes all four buttons so
                    ' that exactly one is checked.
                    If (Rtf23.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf23.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf23.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf23.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignment values display as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf23's selection font; a
                    ' selection of several fonts has none.
                    If Rtf23.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf23's selection font. The constructor throws for
                        ' a name that is not an installed family.
                        Dim fonts As FontFamily = New FontFamily(Rtf23.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family that offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf23.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family and rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf23.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button depends on the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf23.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf23.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the final query.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf23, only the Checked flags are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons. An
                    ' unlisted type changes neither.
                    Select Case Rtf23.SelectionListType.Type
                        ' A paragraph outside any list leaves both list buttons unchecked.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Only Numbered and Custom check the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf23's UpdateObjects runs after the toolbar is settled.
                    Rtf23.UpdateObjects()
                ElseIf Rtf24.Focused Then
                    ' Rtf24, the second editor on tab index 5, runs this branch when focused.
                    If (Rtf24.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf24.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf24.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf24.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unmatched alignment is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf24's selection font; a
                    ' selection of several fonts has none.
                    If Rtf24.SelectionFont IsNot Nothing Then
                        ' Rtf24's selection font names the family. An unknown name throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf24.SelectionFont.Name)
                        ' Bold is usable only for a family that reports it, and then follows
                        ' Rtf24's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf24.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf24.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability comes from the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf24.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf24.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after its four queries.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked and leaves Enabled unchanged.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf24's list type is read once for the cases below.
                    Select Case Rtf24.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights the bulleted button alone.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights the numbered button alone.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf24 closes the branch.
                    Rtf24.UpdateObjects()
                ElseIf Rtf25.Focused Then
                    ' Rtf25, the third editor under tab index 5, drives the toolbar when it holds
                    ' focus.
                    If (Rtf25.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf25.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf25.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf25.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments the chain does not name show as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf25's selection font; a
                    ' selection of several fonts has none.
                    If Rtf25.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf25.SelectionFont. An uninstalled name
                        ' throws and ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf25.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf25.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf25.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf25.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth query.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf25.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons are unchecked and keep their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf25's list type drives both list buttons.
                    Select Case Rtf25.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only numbered types.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf25's UpdateObjects runs only if nothing above threw.
                    Rtf25.UpdateObjects()
                ElseIf Rtf26.Focused Then
                    ' Rtf26, the fourth editor on tab index 5, runs this branch when focused.
                    If (Rtf26.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf26.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf26.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf26.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above displays as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf26's selection font; a
                    ' selection of several fonts has none.
                    If Rtf26.SelectionFont IsNot Nothing Then
                        ' Rtf26's selection font gives the family. The constructor rejects names
                        ' that are not installed families.
                        Dim fonts As FontFamily = New FontFamily(Rtf26.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf26.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf26.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline result does not depend on the other checks.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf26.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last style query.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf26.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the strikeout query.
                        fonts.Dispose()
                    Else
                        ' With no single font, Checked is cleared and Enabled is left alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types change nothing.
                    Select Case Rtf26.SelectionListType.Type
                        ' A paragraph outside any list clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is shown only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf26 ends this branch.
                    Rtf26.UpdateObjects()
                ElseIf Rtf27.Focused Then
                    ' Rtf27, the fifth editor under tab index 5, drives the toolbar when focused.
                    If (Rtf27.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf27.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf27.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf27.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignments are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf27's selection font; a
                    ' selection of several fonts has none.
                    If Rtf27.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf27's selection font. An unknown name throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf27.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family offers it.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf27.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf27.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The family alone decides whether underline is offered.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf27.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the final check for Rtf27.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf27.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks finish.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked only.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf27's list type is matched once against the cases below.
                    Select Case Rtf27.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf27's UpdateObjects runs after all buttons are written.
                    Rtf27.UpdateObjects()
                ElseIf Rtf28.Focused Then
                    ' Rtf28, the sixth editor on tab index 5, runs this branch when it holds
                    ' focus.
                    If (Rtf28.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf28.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf28.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf28.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not named above shows as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf28's selection font; a
                    ' selection of several fonts has none.
                    If Rtf28.SelectionFont IsNot Nothing Then
                        ' Rtf28's selection font names the family. The constructor throws for an
                        ' uninstalled name.
                        Dim fonts As FontFamily = New FontFamily(Rtf28.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face, and it then
                        ' follows Rtf28's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf28.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf28.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf28.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four checks.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf28.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons lose their checks but not their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf28's list type sets the two list buttons.
                    Select Case Rtf28.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked for Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf28 closes this branch.
                    Rtf28.UpdateObjects()
                ElseIf Rtf29.Focused Then
                    ' Rtf29 is the last of the seven editors tested under tab index 5. If none of
                    ' Rtf23 to Rtf29 is focused, the toolbar is left as it was.
                    If (Rtf29.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf29.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf29.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf29.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unmatched alignment is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf29's selection font; a
                    ' selection of several fonts has none.
                    If Rtf29.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf29.SelectionFont. An uninstalled name
                        ' throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf29.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family that offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf29.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf29.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button depends on the family, not on the text.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf29.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf29.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after its last query.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf29, only the Checked flags are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons. An
                    ' unlisted type changes neither.
                    Select Case Rtf29.SelectionListType.Type
                        ' A paragraph outside any list leaves both list buttons off.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only numbered types.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf29's UpdateObjects finishes the tab index 5 handling.
                    Rtf29.UpdateObjects()
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab index 6 holds Rtf30 to Rtf36, tested in order. The first focused one drives
                ' the toolbar.
                If Rtf30.Focused Then
                    ' Rtf30's alignment picks one branch, and each branch leaves exactly one
                    ' alignment button checked.
                    If (Rtf30.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf30.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf30.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf30.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignment values display as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf30's selection font; a
                    ' selection of several fonts has none.
                    If Rtf30.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf30's selection font. An unknown name throws,
                        ' and the outer Catch ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf30.SelectionFont.Name)
                        ' Bold is usable only when the family reports it, and then mirrors Rtf30's
                        ' selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf30.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf30.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability depends only on the family.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf30.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf30.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks are done.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked and leaves Enabled as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf30's list type is read once for the cases below.
                    Select Case Rtf30.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf30's UpdateObjects runs after the toolbar is set.
                    Rtf30.UpdateObjects()
                ElseIf Rtf31.Focused Then
                    ' Rtf31, the second editor on tab index 6, runs this branch when focused.
                    If (Rtf31.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf31.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf31.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf31.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above shows as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf31's selection font; a
                    ' selection of several fonts has none.
                    If Rtf31.SelectionFont IsNot Nothing Then
                        ' Rtf31's selection font gives the family. The constructor throws for a
                        ' name that is not installed.
                        Dim fonts As FontFamily = New FontFamily(Rtf31.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family with a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf31.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf31.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf31.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth query.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf31.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the final query.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons are unchecked and keep their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf31's list type drives both list buttons.
                    Select Case Rtf31.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf31 closes this branch.
                    Rtf31.UpdateObjects()
                ElseIf Rtf32.Focused Then
                    ' Rtf32, the third editor under tab index 6, drives the toolbar when it holds
                    ' focus.
                    If (Rtf32.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf32.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf32.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf32.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments the chain does not name show as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf32's selection font; a
                    ' selection of several fonts has none.
                    If Rtf32.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf32.SelectionFont. An uninstalled name
                        ' throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf32.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf32.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf32.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline result does not depend on the other checks.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf32.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last query for Rtf32.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf32.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' With no single font, Checked is cleared and Enabled keeps its value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types leave them as they were.
                    Select Case Rtf32.SelectionListType.Type
                        ' A paragraph outside any list clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Only Numbered and Custom count as numbered.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf32's UpdateObjects runs only if nothing above threw.
                    Rtf32.UpdateObjects()
                ElseIf Rtf33.Focused Then
                    ' Rtf33, the fourth editor on tab index 6, runs this branch when focused.
                    If (Rtf33.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf33.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf33.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf33.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unmatched alignment is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf33's selection font; a
                    ' selection of several fonts has none.
                    If Rtf33.SelectionFont IsNot Nothing Then
                        ' Rtf33's selection font names the family. An unknown name throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf33.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf33.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf33.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The family alone decides whether underline is offered.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf33.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the final check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf33.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the four queries.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked only and leaves Enabled alone.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf33's list type is matched once against the cases below.
                    Select Case Rtf33.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf33 ends this branch.
                    Rtf33.UpdateObjects()
                ElseIf Rtf34.Focused Then
                    ' Rtf34, the fifth editor under tab index 6, drives the toolbar when focused.
                    If (Rtf34.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf34.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf34.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf34.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignments are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf34's selection font; a
                    ' selection of several fonts has none.
                    If Rtf34.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf34's selection font. The constructor rejects
                        ' names that are not installed families.
                        Dim fonts As FontFamily = New FontFamily(Rtf34.SelectionFont.Name)
                        ' Bold is usable only for a family that reports it, and then follows
                        ' Rtf34's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf34.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf34.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability comes from the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf34.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four checks.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf34.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once its queries are done.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons lose their checks but not their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf34's list type sets the two list buttons.
                    Select Case Rtf34.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only numbered types.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf34's UpdateObjects runs after all buttons are set.
                    Rtf34.UpdateObjects()
                ElseIf Rtf35.Focused Then
                    ' Rtf35, the sixth editor on tab index 6, runs this branch when it holds
                    ' focus.
                    If (Rtf35.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf35.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf35.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf35.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not named above shows as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf35's selection font; a
                    ' selection of several fonts has none.
                    If Rtf35.SelectionFont IsNot Nothing Then
                        ' Rtf35's selection font gives the family. An uninstalled name throws and
                        ' ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf35.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family with a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf35.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family and rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf35.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf35.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf35.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the strikeout query.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf35, only the Checked flags are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons. An
                    ' unlisted type changes neither.
                    Select Case Rtf35.SelectionListType.Type
                        ' A paragraph outside any list leaves both list buttons unchecked.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered sets the numbered button and clears the bulleted one.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf35 closes this branch.
                    Rtf35.UpdateObjects()
                ElseIf Rtf36.Focused Then
                    ' Rtf36 is the last of the seven editors tested under tab index 6. If none of
                    ' Rtf30 to Rtf36 is focused, nothing changes.
                    If (Rtf36.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf36.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf36.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf36.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unmatched alignment values display as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf36's selection font; a
                    ' selection of several fonts has none.
                    If Rtf36.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf36.SelectionFont. An unknown name throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf36.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf36.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf36.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline button depends on the family, not on the text.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf36.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf36.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked and leaves Enabled unchanged.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf36's list type drives both list buttons.
                    Select Case Rtf36.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked only for Numbered and Custom.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf36's UpdateObjects finishes the tab index 6 handling.
                    Rtf36.UpdateObjects()
                End If

            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab index 7 holds Rtf37 to Rtf42, the last group of editors, tested in order.
                ' The first focused one drives the toolbar.
                If Rtf37.Focused Then
                    ' Rtf37's alignment picks one branch. Each branch writes all four buttons so
                    ' that exactly one is checked.
                    If (Rtf37.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf37.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf37.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf37.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above is shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf37's selection font; a
                    ' selection of several fonts has none.
                    If Rtf37.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf37's selection font. The constructor throws for
                        ' a name that is not an installed family.
                        Dim fonts As FontFamily = New FontFamily(Rtf37.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf37.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf37.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability depends only on the family.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf37.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth query.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf37.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed once its queries are done.
                        fonts.Dispose()
                    Else
                        ' With no single font, the style buttons are unchecked and keep their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf37's list type is read once for the cases below.
                    Select Case Rtf37.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as Numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf37's UpdateObjects runs after the toolbar is settled.
                    Rtf37.UpdateObjects()
                ElseIf Rtf38.Focused Then
                    ' Rtf38, the second editor under tab index 7, runs this branch when focused.
                    If (Rtf38.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf38.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf38.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf38.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Alignments the chain does not name show as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf38's selection font; a
                    ' selection of several fonts has none.
                    If Rtf38.SelectionFont IsNot Nothing Then
                        ' Rtf38's selection font names the family. An unknown name throws, and the
                        ' outer Catch ends the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf38.SelectionFont.Name)
                        ' Bold is usable only for a family that reports it, and then follows
                        ' Rtf38's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf38.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family object.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf38.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf38.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four queries.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf38.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released after the final query.
                        fonts.Dispose()
                    Else
                        ' Only Checked is cleared here; Enabled keeps its earlier value.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types change nothing.
                    Select Case Rtf38.SelectionListType.Type
                        ' A paragraph outside any list clears both list buttons.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet checks the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered covers Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is shown as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf38 closes this branch.
                    Rtf38.UpdateObjects()
                ElseIf Rtf39.Focused Then
                    ' Rtf39, the third editor on tab index 7, drives the toolbar when it holds
                    ' focus.
                    If (Rtf39.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf39.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf39.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf39.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any unmatched alignment displays as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf39's selection font; a
                    ' selection of several fonts has none.
                    If Rtf39.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf39.SelectionFont. An uninstalled name
                        ' throws.
                        Dim fonts As FontFamily = New FontFamily(Rtf39.SelectionFont.Name)
                        ' Bold is enabled and mirrored only for a family with a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf39.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf39.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The family alone decides whether underline is offered.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf39.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the final check for Rtf39.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf39.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons lose their checks but not their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf39's list type sets the two list buttons.
                    Select Case Rtf39.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Only Numbered and Custom check the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom uses the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf39's UpdateObjects runs only if nothing above threw.
                    Rtf39.UpdateObjects()
                ElseIf Rtf40.Focused Then
                    ' Rtf40, the fourth editor under tab index 7, runs this branch when focused.
                    If (Rtf40.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf40.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf40.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf40.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not named above shows as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf40's selection font; a
                    ' selection of several fonts has none.
                    If Rtf40.SelectionFont IsNot Nothing Then
                        ' The family comes from Rtf40's selection font. The constructor rejects
                        ' names that are not installed.
                        Dim fonts As FontFamily = New FontFamily(Rtf40.SelectionFont.Name)
                        ' Bold is usable only with a family that has a bold face.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf40.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic is checked on the same family.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf40.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' The underline result does not depend on the other checks.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf40.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last style query.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf40.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is disposed after the strikeout query.
                        fonts.Dispose()
                    Else
                        ' This path clears Checked only and leaves Enabled as it was.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf40's list type is matched once against the cases below.
                    Select Case Rtf40.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered lights only the numbered button.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered button.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf40 ends this branch.
                    Rtf40.UpdateObjects()
                ElseIf Rtf41.Focused Then
                    ' Rtf41, the fifth editor on tab index 7, drives the toolbar when focused.
                    If (Rtf41.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf41.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf41.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf41.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Unnamed alignments are shown as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf41's selection font; a
                    ' selection of several fonts has none.
                    If Rtf41.SelectionFont IsNot Nothing Then
                        ' Rtf41's selection font gives the family. An unknown name throws and ends
                        ' the refresh.
                        Dim fonts As FontFamily = New FontFamily(Rtf41.SelectionFont.Name)
                        ' Bold is enabled and mirrored only when the family offers bold.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf41.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic uses the same family and rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf41.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline is enabled or greyed by the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf41.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the fourth check.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf41.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released once the checks finish.
                        fonts.Dispose()
                    Else
                        ' With no single font in Rtf41, only the Checked flags are cleared.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' LowerLetter, UpperLetter and None clear both buttons.
                    ' Unlisted types leave them as they were.
                    Select Case Rtf41.SelectionListType.Type
                        ' A paragraph outside any list leaves both list buttons off.
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet sets the bulleted button and clears the numbered one.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered and Custom are the only types shown as numbered.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom is displayed as numbered.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' Rtf41's UpdateObjects runs after all buttons are set.
                    Rtf41.UpdateObjects()
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the last editor of the whole chain. If it is not focused either, a
                    ' refresh under tab index 7 leaves the toolbar untouched.
                    If (Rtf42.SelectionAlignment = RichTextAlign.Left) Then
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf42.SelectionAlignment = RichTextAlign.Center) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = True
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    ElseIf (Rtf42.SelectionAlignment = RichTextAlign.Right) Then
                        bAlignLeft.Checked = False
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = True
                        bJustify.Checked = False
                    ElseIf (Rtf42.SelectionAlignment = RichTextAlign.Justify) Then
                        bAlignLeft.Checked = False
                        bAlignRight.Checked = False
                        bAlignCenter.Checked = False
                        bJustify.Checked = True
                    Else
                        ' Any alignment not matched above displays as Left.
                        bAlignLeft.Checked = True
                        bAlignCenter.Checked = False
                        bAlignRight.Checked = False
                        bJustify.Checked = False
                    End If

                    ' The style tests run against the family of Rtf42's selection font; a
                    ' selection of several fonts has none.
                    If Rtf42.SelectionFont IsNot Nothing Then
                        ' The family name comes from Rtf42.SelectionFont. An uninstalled name
                        ' throws, and the outer Catch skips the rest.
                        Dim fonts As FontFamily = New FontFamily(Rtf42.SelectionFont.Name)
                        ' Bold is usable only for a family that reports it, and then mirrors
                        ' Rtf42's selection.
                        If fonts.IsStyleAvailable(FontStyle.Bold) Then
                            btnBold.Enabled = True
                            btnBold.Checked = Rtf42.SelectionCharStyle.Bold
                        Else
                            btnBold.Enabled = False
                            btnBold.Checked = False
                        End If

                        ' Italic follows the same rule.
                        If fonts.IsStyleAvailable(FontStyle.Italic) Then
                            btnItalic.Enabled = True
                            btnItalic.Checked = Rtf42.SelectionCharStyle.Italic
                        Else
                            btnItalic.Enabled = False
                            btnItalic.Checked = False
                        End If

                        ' Underline availability comes from the family alone.
                        If fonts.IsStyleAvailable(FontStyle.Underline) Then
                            btnUnderline.Enabled = True
                            btnUnderline.Checked = Rtf42.SelectionCharStyle.Underline
                        Else
                            btnUnderline.Enabled = False
                            btnUnderline.Checked = False
                        End If

                        ' Strikeout is the last of the four checks.
                        If fonts.IsStyleAvailable(FontStyle.Strikeout) Then
                            btnStrikeThrough.Enabled = True
                            btnStrikeThrough.Checked = Rtf42.SelectionCharStyle.Strikeout
                        Else
                            btnStrikeThrough.Enabled = False
                            btnStrikeThrough.Checked = False
                        End If

                        ' The family is released here.
                        fonts.Dispose()
                    Else
                        ' Without a single font, the style buttons are unchecked and keep their
                        ' enabled states.
                        btnBold.Checked = False
                        btnItalic.Checked = False
                        btnUnderline.Checked = False
                        btnStrikeThrough.Checked = False
                    End If

                    ' Rtf42's list type drives both list buttons.
                    Select Case Rtf42.SelectionListType.Type
                        Case ParaListStyle.ListType.None
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.LowerLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        Case ParaListStyle.ListType.UpperLetter
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = False

                        ' Bullet lights only the bulleted button.
                        Case ParaListStyle.ListType.Bullet
                            btnNumberedList.Checked = False
                            btnBulletedList.Checked = True

                        ' Numbered is checked for Numbered and Custom only.
                        Case ParaListStyle.ListType.Numbered
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                        ' Custom shares the numbered display.
                        Case ParaListStyle.ListType.Custom
                            btnNumberedList.Checked = True
                            btnBulletedList.Checked = False

                    End Select

                    ' UpdateObjects on Rtf42 is the last call the handler can make. Control then
                    ' reaches the end of the Try, or its Catch if any step threw.
                    Rtf42.UpdateObjects()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
