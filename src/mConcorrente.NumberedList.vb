Partial Public Class mConcorrente
    Inherits Form


    ''' <summary>
    ''' Applies or removes a numbered list on the selected paragraphs of whichever rich-text field
    ''' has focus on the current tab. The tab index decides which fields are examined, and only a
    ''' focused field is changed. If no listed field has focus, nothing is changed, including both
    ''' buttons' checked state.
    ''' </summary>
    Private Sub btnNumberedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumberedList.Click
        'Resolve problema de Change na ComboBox
        yStopCBOs = True

        ' Every exception raised inside is caught. Execution therefore always reaches the line
        ' that resets yStopCBOs, so the flag never stays True after this handler.
        Try
            ' Tab index 12 is tested before 0 to 11, but the order makes no difference because
            ' SelectedIndex has one value. The fields are chosen by tab position, not by tab name.
            ' Moving or inserting a tab changes which fields each index reaches. Any index above
            ' 12 matches no branch and the click does nothing.
            If tabConc.SelectedIndex = 12 Then
                ' This relies on the field still reporting Focused while the toolbar button is
                ' being clicked. If the button took focus itself, every Focused test would fail
                ' and the click would have no effect.
                If rtfDoc.Focused Then
                    ' Checked is read before it is changed, so it means "the numbered list is on
                    ' now". True turns it off and False turns it on.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        ' The bulleted button is cleared on both paths, so the two list buttons
                        ' are never left checked together by this handler.
                        btnBulletedList.Checked = False
                        ' The buttons' state is set from the action taken here. It is never read
                        ' back from the field's selection, so it reflects the last click rather
                        ' than the formatting under the caret.
                        btnNumberedList.Checked = False
                        ' A new style object is built for each assignment rather than reusing a
                        ' shared one.
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ' Type and Style are both filled in before the object is handed to
                        ' SelectionListType, so the field only ever receives a complete style.
                        ' Type is set outright here, not derived from the selection, so what gets
                        ' written does not depend on the list the text already carries.
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ' The off path passes ListType.None; the on path below uses Numbered with
                        ' Period.
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        ' Only the current selection in this field is affected. Text outside the
                        ' selection keeps its list formatting.
                        rtfDoc.SelectionListType = ls
                    Else
                        ' Turning numbering on also clears the bulleted button, since a paragraph
                        ' carries one list type at a time in this handler's model.
                        btnBulletedList.Checked = False
                        ' The button is checked here, so the next click on this field takes the
                        ' off path.
                        btnNumberedList.Checked = True
                        ' The name ls can be declared again here without clashing with the Then
                        ' block, because VB scopes a Dim inside an If or Else block to that block.
                        ' Only one branch runs per click, so exactly one ParaListStyle is created
                        ' when a focused field is found and none when no branch matches.
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ' Worked trace for rtfDoc: with the button unchecked, the first click
                        ' comes here, numbers the selected paragraphs and checks the button. The
                        ' next click finds Checked True, takes the off path and writes None. Two
                        ' clicks in a row therefore leave the selection with no list at all, even
                        ' if it was bulleted before the first click, because nothing records the
                        ' list type it had.
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ' Period is the only numbering style this handler applies. The same
                        ' value is used for every field on every tab.
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' This assignment is what actually changes the document. The button
                        ' changes above only update the toolbar.
                        rtfDoc.SelectionListType = ls
                    End If

                End If


            ElseIf tabConc.SelectedIndex = 0 Then
                ' Tab 0 holds four fields: Rtf1 to Rtf4. They are tested in the order Rtf2, Rtf3,
                ' Rtf4, Rtf1. Only one control can have focus, so the order never changes which
                ' field is affected.
                If Rtf2.Focused Then
                    ' The same toggle rule as on tab 12 applies: a checked button means the list
                    ' is currently on and will be removed.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        ' Checked is one flag shared by every field this handler serves, not one
                        ' flag per field. Example: number a selection in Rtf3, which leaves the
                        ' button checked, then click into Rtf2 and press the button. This off path
                        ' runs and Rtf2's selection is set to no list, although it never had
                        ' numbering.
                        btnBulletedList.Checked = False
                        ' The toolbar is updated before the style is written. If the assignment
                        ' below raised an exception, the empty Catch at the end would swallow it,
                        ' and the button would stay unchecked while Rtf2 kept its previous
                        ' formatting.
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ' Style None with type None is the off state, as in every other
                        ' branch.
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        ' Only Rtf2's selection changes. The other fields on this tab are left as
                        ' they are.
                        Rtf2.SelectionListType = ls

                    Else
                        ' Setting Checked to False when it is already False leaves the bulleted
                        ' button as it was, so this line can run on every on path without first
                        ' testing the button. No line in this handler ever sets the bulleted
                        ' button to True.
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ' The same Numbered value is written whatever list the selection had. A
                        ' bulleted selection therefore becomes numbered in one press, provided the
                        ' numbered button was unchecked so that this path is taken.
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ' Period turns numbering on, matching the style applied on every other
                        ' tab.
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' By this point the ElseIf chain has stopped at Rtf2, so Rtf3, Rtf4 and
                        ' Rtf1 are not examined on this click. The local style object goes out of
                        ' scope when this Else block ends.
                        Rtf2.SelectionListType = ls

                    End If

                ElseIf Rtf3.Focused Then
                    ' Trace across tabs: number text in Rtf44 on tab 10, which leaves the button
                    ' checked, then switch to tab 0 and click into Rtf3. The first press lands
                    ' here with Checked True and writes None to a selection Rtf3 never numbered. A
                    ' second press is needed to number it.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        ' The field named in this assignment must be the same one tested by
                        ' Focused at the top of the branch. If a field is renamed, or a branch is
                        ' copied and only one of the two names is changed, focus on one field
                        ' would format another.
                        Rtf3.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ' Period is paired with Numbered only on the on paths, and the off paths
                        ' pair None with None. To change the numbering look, every one of these
                        ' Style lines must be edited, because the value is written out in each
                        ' branch rather than held in one place.
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' yStopCBOs is still True while this assignment runs. It is set back to
                        ' False only after the Try block ends, so any event handling triggered
                        ' during this assignment sees the flag still set.
                        Rtf3.SelectionListType = ls

                    End If

                ElseIf Rtf4.Focused Then
                    ' Rtf4 is tested only after Rtf2 and Rtf3 report no focus. Each Focused test
                    ' is a separate property read, so a click with Rtf1 focused reads Focused four
                    ' times on this tab before it acts.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf4.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf4.SelectionListType = ls

                    End If

                ElseIf Rtf1.Focused Then
                    ' Rtf1 is reached last on tab 0. When none of Rtf1 to Rtf4 has focus, for
                    ' example because another control on the tab holds it, the chain falls through
                    ' to End If and neither button changes.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf1.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf1.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 1 Then
                ' Tab 1 holds two fields: Rtf5 and Rtf6. If neither has focus, the click changes
                ' nothing.
                If Rtf5.Focused Then
                    ' Each ElseIf reads SelectedIndex again instead of a saved value, and tab 1 is
                    ' reached only after the tests for 12 and 0 have failed. A TabControl reports
                    ' -1 when no tab is selected. That value fails every test in the chain, so the
                    ' click does nothing.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf5.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' Only Rtf5's selection is numbered. Rtf6 keeps its formatting.
                        Rtf5.SelectionListType = ls

                    End If

                ElseIf Rtf6.Focused Then
                    ' Rtf6 is the last field tested on tab 1. If Rtf5 and Rtf6 both lack focus,
                    ' the handler ends without building any style object and leaves both buttons
                    ' as they were.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf6.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf6.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 2 Then
                ' Tab 2 holds four fields: Rtf7 to Rtf10. Each gets the same on and off pair of
                ' styles as the other tabs.
                If Rtf7.Focused Then
                    ' Field numbers run on from one tab to the next. Tabs 0 and 1 hold 4 and 2
                    ' fields, so tab 2 starts at Rtf7. A field moved to another tab needs its
                    ' branch moved into that tab's index block, or the handler will look for it
                    ' under the wrong SelectedIndex.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf7.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf7.SelectionListType = ls

                    End If

                ElseIf Rtf8.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf8.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf8.SelectionListType = ls

                    End If

                ElseIf Rtf9.Focused Then
                    ' Rtf9's branch follows the Rtf7 pattern unchanged: it sets the same two
                    ' buttons and builds the same two style values. Only the field name differs.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf9.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf9.SelectionListType = ls

                    End If

                ElseIf Rtf10.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf10.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf10.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 3 Then
                ' Tab 3 holds two fields: Rtf11 and Rtf12.
                If Rtf11.Focused Then
                    ' Tab 3's fields are numbered from Rtf11 because tabs 0 to 2 hold 4 + 2 + 4 =
                    ' 10 fields.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf11.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf11.SelectionListType = ls

                    End If

                ElseIf Rtf12.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf12.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf12.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 4 Then
                ' Tab 4 holds three fields: Rtf13 to Rtf15.
                If Rtf13.Focused Then
                    ' Tab 4 starts at Rtf13 because tabs 0 to 3 hold 4 + 2 + 4 + 2 = 12 fields.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf13.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' Trace on one tab: a press in Rtf13 takes this on path and leaves the
                        ' button checked. Clicking into Rtf14 and pressing again takes Rtf14's off
                        ' path because of the shared flag, and a third press numbers Rtf14.
                        ' Numbering two fields in turn therefore takes three presses.
                        Rtf13.SelectionListType = ls

                    End If

                ElseIf Rtf14.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf14.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf14.SelectionListType = ls

                    End If

                ElseIf Rtf15.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf15.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf15.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 5 Then
                ' Tab 5 holds five fields: Rtf16 to Rtf20.
                If Rtf16.Focused Then
                    ' Tab 5 starts at Rtf16 because tabs 0 to 4 hold 15 fields. With five fields
                    ' here, a click with Rtf20 focused reads Focused five times before it acts. A
                    ' click with none of them focused reads all five and changes nothing.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf16.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf16.SelectionListType = ls

                    End If

                ElseIf Rtf17.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf17.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf17.SelectionListType = ls

                    End If

                ElseIf Rtf18.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf18.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf18.SelectionListType = ls

                    End If

                ElseIf Rtf19.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf19.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf19.SelectionListType = ls

                    End If

                ElseIf Rtf20.Focused Then
                    ' Rtf20 is changed only when SelectedIndex also reads 5. A focused field that
                    ' belongs to another tab's block is never reached from a different index,
                    ' because each index block names only its own fields.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf20.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf20.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 6 Then
                ' Tab 6 holds three fields: Rtf21 to Rtf23.
                If Rtf21.Focused Then
                    ' Tab 6's three fields, Rtf21 to Rtf23, follow the 20 fields of tabs 0 to 5.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf21.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf21.SelectionListType = ls

                    End If

                ElseIf Rtf22.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf22.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf22.SelectionListType = ls

                    End If

                ElseIf Rtf23.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf23.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf23.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 7 Then
                ' Tab 7 has the most fields: ten, from Rtf24 to Rtf33. Adding a field to this tab
                ' needs another ElseIf here, or a click with that field focused will do nothing.
                If Rtf24.Focused Then
                    ' Tab 7 is the largest block. With ten fields it makes up to ten Focused reads
                    ' per click, and it is reached only after eight earlier SelectedIndex
                    ' comparisons: 12, then 0 to 6.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf24.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf24.SelectionListType = ls

                    End If

                ElseIf Rtf25.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf25.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf25.SelectionListType = ls

                    End If

                ElseIf Rtf26.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf26.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf26.SelectionListType = ls

                    End If

                ElseIf Rtf27.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf27.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf27.SelectionListType = ls

                    End If

                ElseIf Rtf28.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf28.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf28.SelectionListType = ls

                    End If

                ElseIf Rtf29.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf29.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' Rtf30's ElseIf belongs to the same chain as the branches above it, so
                        ' Rtf30 is tested only when Rtf24 to Rtf29 all report no focus.
                        Rtf29.SelectionListType = ls

                    End If
                ElseIf Rtf30.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf30.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf30.SelectionListType = ls

                    End If

                ElseIf Rtf31.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf31.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf31.SelectionListType = ls

                    End If

                ElseIf Rtf32.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf32.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf32.SelectionListType = ls

                    End If

                ElseIf Rtf33.Focused Then
                    ' Rtf33 is the last field on tab 7. When it matches, the nine earlier Focused
                    ' reads on this tab have all returned False.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf33.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf33.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 8 Then
                ' Tab 8 holds five fields: Rtf34 to Rtf38.
                If Rtf34.Focused Then
                    ' Tab 8 starts at Rtf34 because tabs 0 to 7 hold 4 + 2 + 4 + 2 + 3 + 5 + 3 +
                    ' 10 = 33 fields.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf34.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' The bulleted button is cleared before the numbered one is checked. If
                        ' that first setter raised an exception, control would jump to the Catch,
                        ' and neither the numbered button nor Rtf34 would change.
                        Rtf34.SelectionListType = ls

                    End If

                ElseIf Rtf35.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf35.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf35.SelectionListType = ls

                    End If

                ElseIf Rtf36.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf36.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf36.SelectionListType = ls

                    End If

                ElseIf Rtf37.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf37.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf37.SelectionListType = ls

                    End If

                ElseIf Rtf38.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf38.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' The Catch block has no statements, so an exception from this assignment
                        ' is not logged or shown. Control leaves every enclosing If at once and
                        ' continues after End Try.
                        Rtf38.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 9 Then
                ' Tab 9 holds five fields: Rtf39 to Rtf43.
                If Rtf39.Focused Then
                    ' Tab 9 holds Rtf39 to Rtf43, the five fields after the 38 on tabs 0 to 8.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf39.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf39.SelectionListType = ls

                    End If

                ElseIf Rtf40.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf40.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf40.SelectionListType = ls

                    End If

                ElseIf Rtf41.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf41.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf41.SelectionListType = ls

                    End If

                ElseIf Rtf42.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf42.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf42.SelectionListType = ls

                    End If

                ElseIf Rtf43.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf43.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf43.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 10 Then
                ' Tab 10 holds four fields: Rtf44 to Rtf47.
                If Rtf44.Focused Then
                    ' Tab 10 is the last index whose block holds several fields. Its test is the
                    ' twelfth comparison in the chain, after 12 and 0 to 9.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf44.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' Focus is read once, at the top of this branch, and not again before this
                        ' write. Rtf44 is therefore the target of the assignment even though the
                        ' two button setters run between the test and this line.
                        Rtf44.SelectionListType = ls

                    End If

                ElseIf Rtf45.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf45.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf45.SelectionListType = ls

                    End If

                ElseIf Rtf46.Focused Then
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf46.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf46.SelectionListType = ls

                    End If

                ElseIf Rtf47.Focused Then
                    ' Rtf47 is the last field on tab 10. Fields 44 to 47 follow the 43 fields on
                    ' tabs 0 to 9.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        Rtf47.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        Rtf47.SelectionListType = ls

                    End If

                End If

            ElseIf tabConc.SelectedIndex = 11 Then
                ' Tab 11 holds a single field, Rtf48. It is the highest-numbered field this
                ' handler reaches.
                If Rtf48.Focused Then
                    ' The same toggle rule applies here: checked means the list is on and will be
                    ' removed.
                    If btnNumberedList.Checked Then  'Toggle Numbered List
                        ' Rtf48 is the forty-eighth Rtf field, and together with rtfDoc on tab 12
                        ' it brings the fields this handler serves to 49. A field on any tab that
                        ' is not named in some branch gets no numbering from this button.
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None

                        ' The off style is applied only to Rtf48's selection.
                        Rtf48.SelectionListType = ls

                    Else
                        btnBulletedList.Checked = False
                        ' After this line the button reads as checked. The next press, with focus
                        ' in any of the 49 fields on any tab, takes that field's off path first.
                        btnNumberedList.Checked = True
                        Dim ls As New caSharp.ExtendedRichTextBox.ParaListStyle()
                        ls.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                        ls.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period

                        ' Period turns numbering on, the same style used on every tab.
                        Rtf48.SelectionListType = ls

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

        'Libera change
        yStopCBOs = False
    End Sub

End Class
