Imports caSharp

Partial Public Class mClientes
    Inherits Form

    ''' <summary>
    ''' Toggles bullet formatting in the one rich-text box that has focus on the current tab of
    ''' tabCliente. Each box has its own pair of branches below. Tab index 8 maps to rtfDoc. Tabs 0
    ''' to 7 map to Rtf1 through Rtf42 in runs: 2, 6, 2, 6, 6, 7, 7 and 6 boxes. For example, tab 3
    ''' holds the six boxes Rtf11 to Rtf16. Moving a tab changes its SelectedIndex and breaks this
    ''' mapping. A new note box only reacts to this button once it has its own branch here. If the
    ''' selected tab is outside 0 to 8, or none of its listed boxes has focus, nothing changes:
    ''' neither the buttons nor any text.
    ''' </summary>
    Private Sub btnBulletedList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBulletedList.Click
        ' yStopCBOs is True for the whole handler and set back to False at the end. Any handler
        ' that reads it sees True while the buttons and list formatting are being changed. Every
        ' exception inside the Try is caught, so the reset at the end always runs.
        yStopCBOs = True
        ' The ListFormat1 declaration and all nine tab arms sit inside this Try. A throw while
        ' reading SelectedIndex, testing Focused, setting Checked or assigning SelectionListType
        ' leaves the arms at that point. Nothing already set is rolled back, and no other box is
        ' tried in its place.
        Try
            ' Declared once and given a new ParaListStyle inside each branch. Every assignment to
            ' SelectionListType therefore gets a freshly built instance, never one filled in by
            ' another branch.
            Dim ListFormat1 As ExtendedRichTextBox.ParaListStyle
            ' Tab 8 is tested first, but the tests cannot overlap because SelectedIndex holds one
            ' value. Reordering these ElseIf arms does not change behaviour.
            If tabCliente.SelectedIndex = 8 Then
                ' Only a box that has input focus is changed. A box that is merely visible on the
                ' tab, or holds a selection without focus, is left alone.
                If rtfDoc.Focused Then
                    ' The branch is chosen from the button's Checked state alone, not from the
                    ' list format the selection already carries. The button is the only record of
                    ' on or off that this handler reads.
                    If btnBulletedList.Checked Then
                        ' Both buttons are set before the new style is applied. If the assignment
                        ' to SelectionListType throws, the Catch swallows it and the buttons keep
                        ' their new state while the text keeps its old one.
                        btnBulletedList.Checked = False
                        ' Cleared in both branches, so after any click the bullet and
                        ' numbered-list buttons are never both checked.
                        btnNumberedList.Checked = False
                        ' This branch pairs ListType.None with ListStyle.ParentheticalDecimal. How
                        ' that renders is decided by ExtendedRichTextBox, and every box uses the
                        ' same pair.
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ' None is the Type sent when the button was checked, so this click turns
                        ' the list off for rtfDoc's selection. Style is still given
                        ' ParentheticalDecimal rather than left as New made it, and every box's
                        ' unchecked arm repeats exactly this pair.
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ' Only Type and Style are set on ListFormat1. Any other member
                        ' ParaListStyle has goes to rtfDoc with the value New gave it.
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        ' Assigning SelectionListType applies the style to the current selection,
                        ' or the caret's paragraph, of this one box only.
                        rtfDoc.SelectionListType = ListFormat1
                    Else
                        ' Checking the bullet button always clears the numbered-list button in the
                        ' same step, so the two never show as active together.
                        btnBulletedList.Checked = True
                        ' Clearing btnNumberedList matters when numbering was on. For example,
                        ' with btnNumberedList checked and btnBulletedList unchecked, one click
                        ' leaves the bullet button checked, the numbered button unchecked, and
                        ' rtfDoc's selection assigned the Bullet type.
                        btnNumberedList.Checked = False
                        ' At most one arm runs per click, so ListFormat1 has not been assigned
                        ' earlier in the same click when this line builds it.
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ' The checked state pairs ListType.Bullet with
                        ' ListStyle.RightParenthesis. Keep the same pair in every box's branch
                        ' so that all notes get the same bullet.
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ' Bullet with RightParenthesis is the pair every checked arm sends. To
                        ' change the style that all notes send for bullets, this Style value has
                        ' to be edited in all 43 checked arms, not only here.
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        ' The handler never reads SelectionListType back. The button's Checked
                        ' value therefore comes from the click alone, not from what rtfDoc made of
                        ' the style.
                        rtfDoc.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Tab 0 has two note boxes. Rtf1 is tested before Rtf2, but only the focused one
                ' matches, so at most one box changes per click.
                If Rtf1.Focused Then
                    ' Worked trace for Rtf1, starting with the button unchecked. The first click
                    ' takes the Else arm, checks the button and sends Bullet. A second click with
                    ' Rtf1 still focused finds Checked True and lands here. It unchecks both
                    ' buttons and sends None, so two clicks return the button to where it started.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        ' btnNumberedList is only ever set to False in this handler, never to
                        ' True, so nothing here can turn numbering on. The write runs even when
                        ' the button is already False. Setting Checked to its current value raises
                        ' no CheckedChanged.
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf1.SelectionListType = ListFormat1
                    Else
                        ' Setting Checked raises the button's CheckedChanged event when the value
                        ' actually changes. Any handler on that event runs at this point, while
                        ' yStopCBOs is still True.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf1.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf2.Focused Then
                    ' The Checked state is shared by all 43 boxes. Say the user bullets a line in
                    ' Rtf1, then clicks into Rtf2 and presses the button. This test sees the True
                    ' left over from Rtf1, so Rtf2 gets None. That holds unless other code has
                    ' changed the button in between.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf2.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        ' After this arm the tab-0 arm is done. A click on tab 0 with focus on
                        ' anything other than Rtf1 or Rtf2 reaches no assignment and leaves both
                        ' buttons as they were.
                        Rtf2.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Tab 1 has six note boxes, Rtf3 to Rtf8. The first one found with focus is the
                ' only one changed.
                If Rtf3.Focused Then
                    ' Rtf3 is the first box on tab 1 and the third in the numbering, because tab 0
                    ' takes Rtf1 and Rtf2. Its pair of arms matches Rtf1's except for the control
                    ' name.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf3.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf3.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf4.Focused Then
                    ' Focused is True for at most one control at a time. The order of these ElseIf
                    ' tests therefore never picks between two candidates; it only sets how many
                    ' Focused reads happen before a match.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf4.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        ' To add a box to tab 1, copy one whole Focused arm, such as this Rtf4
                        ' pair. Then change the control name in three places: the ElseIf test and
                        ' both SelectionListType assignments. If a copied arm tests the new box
                        ' but still assigns to Rtf4, clicks in the new box restyle Rtf4.
                        Rtf4.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf5.Focused Then
                    ' Rtf5 is on tab 1 because the first eight numbers cover tabs 0 and 1: 2 boxes
                    ' for tab 0 and 6 for tab 1. Rtf5 is the third of tab 1's six boxes.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf5.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf5.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf6.Focused Then
                    ' Reaching this test takes four Focused reads that fail first: Rtf3, Rtf4 and
                    ' Rtf5, plus the tab-level arms before them.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf6.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf6.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf7.Focused Then
                    ' Every box named in these arms must exist as a field of mClientes, because
                    ' the handler refers to each one by name. Deleting Rtf7 from the form without
                    ' deleting this pair stops the class from compiling.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf7.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf7.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 is the sixth and last box of tab 1 and closes the first eight numbers,
                    ' so tab 2 starts at Rtf9.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf8.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf8.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Tab 2 has two note boxes, Rtf9 and Rtf10.
                If Rtf9.Focused Then
                    ' A box is changed only when its own tab is the selected one. If Rtf9 held
                    ' focus while SelectedIndex was 3, the tab-3 arm would test Rtf11 to Rtf16,
                    ' find none focused, and do nothing.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf9.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf9.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf10.Focused Then
                    ' Rtf10 closes tab 2, bringing the count to 2 + 6 + 2 = 10 boxes. That is why
                    ' tab 3 begins at Rtf11.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf10.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf10.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 has six note boxes, Rtf11 to Rtf16.
                If Rtf11.Focused Then
                    ' Worked case of a shifted page. If a new page were inserted at index 2, Rtf11
                    ' to Rtf16 would move to index 4. Index 4's arm tests Rtf17 to Rtf22, so a
                    ' click in Rtf11 would match nothing. Any insertion means renumbering these
                    ' arms.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf11.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf11.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf12.Focused Then
                    ' Take the button unchecked and Rtf12 focused. One click runs the Else arm
                    ' below: btnBulletedList becomes True, btnNumberedList False, and Rtf12
                    ' receives Bullet with RightParenthesis. No other box or tab is read or
                    ' written.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf12.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf12.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf13.Focused Then
                    ' None is sent even when Rtf13's paragraph has no list at all. This arm does
                    ' not look at SelectionListType before writing it.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf13.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf13.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf14.Focused Then
                    ' The unchecked arm here and the checked arm below differ in three values
                    ' only: the Checked value written, the Type and the Style. The btnNumberedList
                    ' write and the target box are the same in both.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf14.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf14.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf15.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ' ParentheticalDecimal is only ever sent together with None in this
                        ' handler, and RightParenthesis only together with Bullet. Checked arm by
                        ' arm, no box gets any other pairing.
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf15.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf15.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf16.Focused Then
                    ' Rtf16 ends tab 3 at the 16th box, so the arm for tab 4 picks up at Rtf17.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf16.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf16.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 has six note boxes, Rtf17 to Rtf22.
                If Rtf17.Focused Then
                    ' Tab 4 starts at Rtf17 because 2 + 6 + 2 + 6 = 16 boxes come before it.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf17.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf17.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf18.Focused Then
                    ' After a click that gets through, the button shows the state this arm just
                    ' wrote, not a state read from Rtf18. It is checked after Bullet and unchecked
                    ' after None.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf18.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf18.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf19.Focused Then
                    ' Checked is read once, before either arm writes it. Within one click, either
                    ' this whole arm runs or the Else arm runs, never both, even though this arm
                    ' flips the very value the test read.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf19.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf19.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf20.Focused Then
                    ' Say focus is not on any of Rtf17 to Rtf22 when the click arrives, for
                    ' instance because it stayed elsewhere after switching to tab 4. Every test
                    ' here then fails, and btnBulletedList keeps whatever state it had.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf20.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf20.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf21.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf21.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf21.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 is the last of tab 4's six boxes, bringing the count before tab 5 to
                    ' 22.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf22.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf22.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Tab 5 has seven note boxes, Rtf23 to Rtf29.
                If Rtf23.Focused Then
                    ' Tab 5 is the first of the two tabs with seven boxes. The 22 boxes before it
                    ' come from 2 + 6 + 2 + 6 + 6.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf23.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf23.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf24.Focused Then
                    ' Rtf24 gets the same values as rtfDoc on tab 8. No box has a pairing of its
                    ' own, so the values sent never depend on which box or tab the click came
                    ' from.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf24.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf24.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf25.Focused Then
                    ' Rtf25 is changed only through SelectionListType. The handler never sets its
                    ' text or its selection range, so the list type goes to whatever selection the
                    ' user left in Rtf25.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf25.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf25.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf26.Focused Then
                    ' Rtf26 is the fourth of tab 5's seven boxes: 22 boxes come before the tab,
                    ' and 22 + 4 = 26.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf26.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf26.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf27.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf27.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf27.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf28.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf28.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf28.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf29.Focused Then
                    ' Rtf29 is the seventh and last box on tab 5. A focused Rtf30 would not match
                    ' here, because it is tested only under index 6.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf29.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf29.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Tab 6 has seven note boxes, Rtf30 to Rtf36.
                If Rtf30.Focused Then
                    ' Tab 6 is the second seven-box tab. 29 boxes come before it, so its run ends
                    ' at 29 + 7 = 36.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf30.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf30.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf31.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf31.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf31.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf32.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf32.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf32.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf33.Focused Then
                    ' The handler never reads btnNumberedList's value. Whether numbering was on or
                    ' off before, the arm that runs ends with it off, and a numbered list in Rtf33
                    ' does not change which arm runs.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf33.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf33.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf34.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf34.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf34.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf35.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf35.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        ' If numbering was on before the click, both buttons are checked at once
                        ' between the line above and this one. A CheckedChanged handler on
                        ' btnBulletedList that runs in that gap sees both True. The pair only
                        ' agrees after this line.
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf35.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf36.Focused Then
                    ' Rtf36 is the last box matched under SelectedIndex 6. Rtf37 is only tested
                    ' under index 7.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf36.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf36.SelectionListType = ListFormat1
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 has six note boxes, Rtf37 to Rtf42. This is the last numbered run; rtfDoc
                ' on tab 8 is handled at the top.
                If Rtf37.Focused Then
                    ' Tab 7 begins at Rtf37, after 36 boxes. Its six boxes bring the count to
                    ' Rtf42, the highest number in the handler.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf37.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf37.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf38.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf38.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf38.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf39.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf39.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf39.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf40.Focused Then
                    ' Take Rtf40 focused and the button checked. This arm leaves Rtf40's selection
                    ' at None and both buttons unchecked. The next click from the same box takes
                    ' the Else arm and sends Bullet.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf40.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf40.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf41.Focused Then
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf41.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        Rtf41.SelectionListType = ListFormat1
                    End If
                ElseIf Rtf42.Focused Then
                    ' These are the last Focused arms. If this test fails too, the ElseIf chain is
                    ' finished and control passes the Catch to the reset of yStopCBOs.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Rtf42.SelectionListType = ListFormat1
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        ListFormat1 = New ExtendedRichTextBox.ParaListStyle
                        ListFormat1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ListFormat1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
                        ' This ends the longest path through the handler. Tab 7 takes nine
                        ' SelectedIndex reads, because index 8 and 0 to 6 are compared first.
                        ' Rtf42 then takes six Focused reads. After that come the Checked test,
                        ' the two Checked writes, New, Type, Style and this assignment.
                        Rtf42.SelectionListType = ListFormat1
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' Reached on every path: after a branch ran, after no branch matched, and after a
        ' swallowed exception. yStopCBOs is therefore never left True by this handler.
        yStopCBOs = False
    End Sub

End Class
