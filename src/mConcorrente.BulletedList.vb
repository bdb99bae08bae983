Imports caSharp

Partial Public Class mConcorrente
    Inherits Form

    ''' <summary>
    ''' Turns a bulleted list on or off in the editor that has focus on the selected tab of tabConc,
    ''' and keeps btnBulletedList and btnNumberedList in step. The tab index decides which editors
    ''' are checked, and on that tab only the focused one is changed. If the selected index matches
    ''' no branch, or no listed editor on that tab has focus, the click does nothing: neither the
    ''' text nor the button states change.
    ''' </summary>
    Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) Handles btnBulletedList.Click
        ' yStopCBOs stays raised for the whole handler and is lowered again at the end. Any
        ' Exception raised in the Try is caught and dropped, so the reset below still runs on that
        ' path.
        yStopCBOs = True
        ' The empty Catch swallows every Exception from the branches below. Nothing is shown or
        ' logged, and the user gets no sign that the list change did not happen.
        Try
            ' Index 12 is tested before indexes 0 to 11. Each index matches only one branch, so
            ' this order does not change the outcome. The test uses SelectedIndex, not a tab page,
            ' so reordering, inserting or removing tab pages changes which editors each branch
            ' serves.
            If Me.tabConc.SelectedIndex = 12 Then

                ' Only rtfDoc is checked on this tab. The editor must still hold focus when the
                ' button is clicked; if focus has moved elsewhere, the branch is skipped.
                If Me.rtfDoc.Focused Then
                    ' The choice uses the button's Checked value as it stands when this handler
                    ' runs. Checked means a bullet list is assumed to be on, so the click removes
                    ' it; unchecked means the click adds one. The state is never read back from
                    ' the editor, and the same two buttons serve every editor on every tab. So if
                    ' the button reflects an earlier click in another editor, this click goes the
                    ' opposite way from what the text under the caret shows.
                    If btnBulletedList.Checked Then
                        ' On removal both buttons are cleared, because after it no list of either
                        ' kind is applied.
                        btnBulletedList.Checked = False
                        ' This runs whether or not btnNumberedList was checked before the click,
                        ' and it runs while yStopCBOs is still True from the top of the handler,
                        ' so any code that waits on that flag stays idle through both button
                        ' changes.
                        btnNumberedList.Checked = False
                        ' A new ParaListStyle is built on every click and lives only inside this
                        ' If block, which is why the Else block can declare its own oParaStyle; no
                        ' style chosen on one click carries over to the next.
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        ' None is what removes the list. ParentheticalDecimal is set with it in
                        ' every removal branch of this handler.
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        ' Both Type and Style are filled before the object reaches the editor, so
                        ' the editor only ever receives a fully set style from this handler, and
                        ' any default either field may have in ParaListStyle plays no part in the
                        ' result.
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        ' The button states above are set before this assignment. If the
                        ' assignment throws, the exception is swallowed, so the buttons keep their
                        ' new state while the editor text keeps its old one.
                        Me.rtfDoc.SelectionListType = oParaStyle
                    Else
                        ' Turning bullets on always clears btnNumberedList. After any branch of
                        ' this handler runs, at most one of the two buttons is checked.
                        btnBulletedList.Checked = True
                        ' Example: btnNumberedList checked and btnBulletedList unchecked when the
                        ' click arrives. This Else path runs, btnBulletedList becomes checked and
                        ' btnNumberedList is cleared, so the buttons end as bulleted on and
                        ' numbered off. No path of this handler ever sets btnNumberedList to True.
                        btnNumberedList.Checked = False
                        ' Built fresh as on the removal path; this handler keeps no reference to
                        ' the object once it has been assigned to the editor.
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        ' Bullets are applied with Style Period, not the ParentheticalDecimal used
                        ' on removal. Every editor in this handler uses this same pair.
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        ' Period is the only Style this handler uses when adding bullets. Changing
                        ' how bullets are applied means changing this assignment and the 48
                        ' matching Style assignments in the Rtf1 to Rtf48 blocks below, since each
                        ' block sets its own copy.
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        ' Same order as on removal: buttons first, then the editor.
                        Me.rtfDoc.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 0 Then
                ' Tab 0 has four editors, tested in the order Rtf2, Rtf3, Rtf4, Rtf1. Only one
                ' control can hold focus at a time, so at most one of them is changed and the
                ' order does not matter. An editor added to this tab is ignored until it gets its
                ' own ElseIf here. Each editor block below repeats the rtfDoc toggle: read
                ' btnBulletedList, set both buttons, then assign the new list style to that
                ' editor.
                If Me.Rtf2.Focused Then
                    ' Worked example for Rtf2 on tab 0, button unchecked: the first click fails
                    ' this test, takes the Else path and applies Bullet; a second click in Rtf2
                    ' finds the button checked, comes here and applies None. Repeated clicks in
                    ' one editor, with none elsewhere between them, alternate between adding and
                    ' removing.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf2.SelectionListType = oParaStyle
                    Else
                        ' The If above read Checked once, before this assignment changes it, so
                        ' setting it True here does not also send the same click through the
                        ' removal path.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf2.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf3.Focused Then
                    ' Reaching this test on tab 0 means Rtf2.Focused was False. If Rtf3 is
                    ' focused, the tests for Rtf4 and Rtf1 are not made on this click.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        ' The target here is Rtf3, the same control tested by Focused above. Each
                        ' block pairs one Focused test with assignments to that same editor, so a
                        ' block copied for a new editor needs both names changed together.
                        Me.Rtf3.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf3.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf4.Focused Then
                    ' Rtf4 is tested only under SelectedIndex 0. If a different tab is selected
                    ' while Rtf4 holds focus, no branch names Rtf4 and the click leaves the text
                    ' and both buttons unchanged.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf4.SelectionListType = oParaStyle
                    Else
                        ' In every add path btnBulletedList is set before btnNumberedList, and
                        ' both are set before the editor receives its style, so the editor change
                        ' is always the last step of a block.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf4.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf1.Focused Then
                    ' Rtf1 is tested last on tab 0. Example: tab 0 selected and focus in Rtf1. The
                    ' tests for Rtf2, Rtf3 and Rtf4 return False first, then this one returns True
                    ' and Rtf1 alone is changed.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf1.SelectionListType = oParaStyle
                    Else
                        ' Only this editor's style changes on this path; Rtf2, Rtf3 and Rtf4 keep
                        ' whatever lists they already had, even though they share the same tab and
                        ' the same two buttons.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf1.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 1 Then
                ' Tab 1 covers only Rtf5 and Rtf6.
                If Me.Rtf5.Focused Then
                    ' Example across editors: a click in Rtf5 with the button unchecked adds
                    ' bullets and leaves the button checked. If focus then moves to Rtf6, which
                    ' has no list, and the button is clicked, Rtf6 takes its removal path and is
                    ' handed Type None, and the button becomes unchecked.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf5.SelectionListType = oParaStyle
                    Else
                        ' On tab 1 only Rtf5 and Rtf6 are tested. Any other control on that tab
                        ' holding focus falls through both tests, so the buttons keep their state.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf5.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf6.Focused Then
                    ' Continuing the Rtf5 example: a second click in Rtf6, now with the button
                    ' unchecked, takes the Else path and gives Rtf6 bullets. Two clicks were
                    ' needed in Rtf6 before a list appeared there.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf6.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf6.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 2 Then
                ' Tab 2 covers Rtf7 to Rtf10.
                If Me.Rtf7.Focused Then
                    ' SelectedIndex 2 is reached only after the comparisons with 12, 0 and 1 fail.
                    ' Within tab 2 the editors are tested in ascending order, Rtf7 first.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf7.SelectionListType = oParaStyle
                    Else
                        ' Example: btnNumberedList checked, btnBulletedList unchecked, focus in
                        ' Rtf7. This path runs, Rtf7 is handed Bullet with Period, and the buttons
                        ' end as bulleted checked and numbered unchecked, the same end state as
                        ' for every other editor.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf7.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf8.Focused Then
                    ' Rtf8 is tested only under index 2. With tab 3 selected while Rtf8 has focus,
                    ' the index-3 branch tests Rtf11 and Rtf12, finds neither focused, and the
                    ' click changes nothing.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf8.SelectionListType = oParaStyle
                    Else
                        ' This assignment happens while yStopCBOs is True; the flag is lowered
                        ' only after the whole If chain and the Try have finished.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf8.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf9.Focused Then
                    ' Three clicks in a row in Rtf9, starting with the button unchecked, run add,
                    ' then remove here, then add again. After an odd number of clicks in one
                    ' editor, with no clicks elsewhere between them, Rtf9 ends with bullets.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf9.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf9.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf10.Focused Then
                    ' Rtf10 is the last editor tested on tab 2. If it is not focused either, the
                    ' index-2 branch ends without touching any control, and control leaves the Try
                    ' normally and reaches the reset of yStopCBOs.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf10.SelectionListType = oParaStyle
                    Else
                        ' When Rtf10 gets bullets, btnBulletedList stays checked until a later
                        ' click in any editor reaches a removal path; nothing else in this handler
                        ' unchecks it.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf10.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 3 Then
                ' Tab 3 covers only Rtf11 and Rtf12.
                If Me.Rtf11.Focused Then
                    ' The index-3 branch is reached after the comparisons with 12, 0, 1 and 2
                    ' fail. Only two editors follow, so at most two Focused reads happen in this
                    ' branch.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf11.SelectionListType = oParaStyle
                    Else
                        ' Example: tab 3, Rtf11 focused, both buttons unchecked. This path runs,
                        ' btnBulletedList becomes checked, btnNumberedList stays unchecked, and
                        ' Rtf11 receives Bullet with Period.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf11.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf12.Focused Then
                    ' Example: tab 3 selected, Rtf12 focused, button checked. Rtf11 fails its
                    ' test, this removal path runs, both buttons are cleared and Rtf12 is handed
                    ' Type None with ParentheticalDecimal.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        ' Only Rtf12 is written here; Rtf11 keeps its list, if it has one, because
                        ' each block writes to a single editor.
                        Me.Rtf12.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf12.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 4 Then
                ' Tab 4 covers Rtf13 to Rtf15.
                If Me.Rtf13.Focused Then
                    ' Tab 4 holds three editors. With focus in Rtf13 the first test already
                    ' succeeds, so Rtf14 and Rtf15 are not read on that click.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf13.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf13.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf14.Focused Then
                    ' Worked state: a click in Rtf13 that added bullets leaves btnBulletedList
                    ' checked. A first click afterwards in Rtf14 therefore arrives on this removal
                    ' path, whatever Rtf14 shows.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf14.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf14.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf15.Focused Then
                    ' Rtf15 is tested after Rtf13 and Rtf14. If focus sits on any other control of
                    ' tab 4, all three tests fail and the handler only raises and lowers
                    ' yStopCBOs.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf15.SelectionListType = oParaStyle
                    Else
                        ' Exactly one of the two paths runs for Rtf15 on each click that reaches
                        ' this block, so the buttons end in one of two states: both unchecked, or
                        ' bulleted checked and numbered unchecked.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf15.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 5 Then
                ' Tab 5 covers Rtf16 to Rtf20.
                If Me.Rtf16.Focused Then
                    ' Tab 5 has five editors, Rtf16 to Rtf20. With focus in Rtf20, four Focused
                    ' tests return False before the match; with focus in Rtf16, one test is made.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf16.SelectionListType = oParaStyle
                    Else
                        ' A page inserted before this one in tabConc would move it to index 6, and
                        ' clicks here would then be tested against Rtf21 to Rtf23, none of which
                        ' would be focused, so nothing would happen.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf16.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf17.Focused Then
                    ' Rtf17 is reached only if Rtf16 is not focused. The sender parameter is the
                    ' button, not an editor, so the focused editor can only be found by tests like
                    ' this one.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf17.SelectionListType = oParaStyle
                    Else
                        ' Apart from yStopCBOs, the handler writes no field of its own; its whole
                        ' effect is the two Checked values and the one SelectionListType
                        ' assignment made in the block that matched.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf17.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf18.Focused Then
                    ' Example: tab 5 selected, focus in Rtf18, button unchecked. Rtf16 and Rtf17
                    ' fail, this test passes, the Else path runs and Rtf18 receives Bullet with
                    ' Period.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf18.SelectionListType = oParaStyle
                    Else
                        ' The add path does not look at whether Rtf18 already shows bullets; it
                        ' decides only from btnBulletedList, so a list already in place is
                        ' assigned Bullet again.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf18.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf19.Focused Then
                    ' The only Type values this handler uses are None and Bullet, and each is
                    ' always paired with the same Style: None with ParentheticalDecimal, Bullet
                    ' with Period. Rtf19 follows that pairing on both paths.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf19.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf19.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf20.Focused Then
                    ' Rtf20 ends the index-5 branch. If none of Rtf16 to Rtf20 is focused, the
                    ' chain is finished, because one SelectedIndex branch has already matched and
                    ' the later ones are not tested.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf20.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf20.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 6 Then
                ' Tab 6 covers Rtf21 to Rtf23.
                If Me.Rtf21.Focused Then
                    ' With tab 6 selected, SelectedIndex is compared eight times, against 12 and
                    ' then 0 to 6, before Rtf21 is tested.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf21.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf21.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf22.Focused Then
                    ' Rtf22 shares tab 6 with Rtf21 and Rtf23; a click in Rtf22 changes neither of
                    ' the others, though it does change the two buttons that all three blocks
                    ' read.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf22.SelectionListType = oParaStyle
                    Else
                        ' Adding bullets to Rtf22 and removing them use separate ParaListStyle
                        ' objects; each is created inside its own path and goes out of scope when
                        ' that path ends.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf22.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf23.Focused Then
                    ' Example: tab 6 selected, focus in Rtf23, btnBulletedList checked and
                    ' btnNumberedList already unchecked. This path runs, btnNumberedList stays
                    ' unchecked, btnBulletedList is cleared, and Rtf23 is handed None.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf23.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf23.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 7 Then
                ' Tab 7 holds the most editors, Rtf24 to Rtf33. A new editor on this tab needs its
                ' own branch, or clicks while it has focus are ignored.
                If Me.Rtf24.Focused Then
                    ' Tab 7's branch has ten editor tests. With focus in Rtf33 nine tests return
                    ' False first; with focus in Rtf24 the first one matches.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf24.SelectionListType = oParaStyle
                    Else
                        ' Within tab 7 each of the ten blocks has the same body; only the editor
                        ' named in the Focused test and in the assignment differs.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf24.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf25.Focused Then
                    ' Example: tab 7 selected, Rtf25 focused, button checked after an earlier
                    ' click in Rtf24 added bullets. This path runs for Rtf25, clearing both
                    ' buttons and handing Rtf25 None, while Rtf24 keeps its bullets.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf25.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf25.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf26.Focused Then
                    ' If Rtf26 were moved to another tab page, this block would need to move to
                    ' the branch for that page's index, because the SelectedIndex test runs before
                    ' any Focused test.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf26.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf26.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf27.Focused Then
                    ' This handler makes no call that asks for focus, so whichever editor was
                    ' focused when the click arrived is the one this chain finds, here Rtf27.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf27.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf27.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf28.Focused Then
                    ' Example: tab 7, focus in Rtf28, button unchecked. Rtf24 to Rtf27 fail, this
                    ' test passes, the Else path hands Rtf28 Bullet with Period and leaves
                    ' btnBulletedList checked for the next click in any editor.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf28.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf28.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf29.Focused Then
                    ' When this block runs, index 7 has matched; the blocks for Rtf30 to Rtf33 are
                    ' skipped even if those editors show lists.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf29.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf29.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf30.Focused Then
                    ' Focused, from Windows Forms, is True only when Rtf30 itself holds input
                    ' focus; focus on any other control on tab 7 leaves this test False.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf30.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf30.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf31.Focused Then
                    ' No path of this block reads btnNumberedList, so its value before the click
                    ' never decides which path runs; only btnBulletedList does.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf31.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf31.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf32.Focused Then
                    ' Example: two clicks, first in Rtf32 with the button unchecked, then in
                    ' Rtf33. The first adds bullets to Rtf32; the second reads the checked button
                    ' and removes the list from Rtf33, leaving Rtf32's bullets in place.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf32.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf32.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf33.Focused Then
                    ' Rtf33 ends the index-7 branch, the longest in this handler: up to ten
                    ' Focused reads here, against one on tabs 11 and 12.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf33.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf33.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 8 Then
                ' Tab 8 covers Rtf34 to Rtf38.
                If Me.Rtf34.Focused Then
                    ' Index 8 is compared after 12 and 0 to 7 fail, nine comparisons in all, the
                    ' last one true, before Rtf34 is tested.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf34.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf34.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf35.Focused Then
                    ' Tab 8 has five editors, Rtf34 to Rtf38, so a click that reaches Rtf38 makes
                    ' five Focused reads.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf35.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf35.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf36.Focused Then
                    ' Example: tab 8 selected, Rtf36 focused, btnBulletedList and btnNumberedList
                    ' both checked. This path runs because only btnBulletedList is read; both
                    ' buttons end unchecked and Rtf36 receives None.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf36.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf36.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf37.Focused Then
                    ' Each block creates its own oParaStyle; the variables in different blocks
                    ' share a name only, and the handler never reuses one object across editors.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf37.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf37.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf38.Focused Then
                    ' If none of Rtf34 to Rtf38 is focused on tab 8, the chain ends here and the
                    ' SelectedIndex tests for 9, 10 and 11 are not made.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf38.SelectionListType = oParaStyle
                    Else
                        ' The Type and Style pair in Rtf38's add path is the same Bullet and
                        ' Period used for every other editor.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf38.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 9 Then
                ' Tab 9 covers Rtf39 to Rtf43.
                If Me.Rtf39.Focused Then
                    ' Ten comparisons of SelectedIndex, against 12 and 0 to 9, come before this
                    ' first tab 9 test.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf39.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf39.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf40.Focused Then
                    ' Example: tab 9, Rtf40 focused, button unchecked. Rtf39 fails, this passes,
                    ' the Else path checks btnBulletedList, clears btnNumberedList and hands Rtf40
                    ' Bullet with Period.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf40.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf40.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf41.Focused Then
                    ' Rtf41 is the middle of five editors on tab 9; with focus here two earlier
                    ' tests fail and the two later ones are skipped.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf41.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf41.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf42.Focused Then
                    ' The list change reaches Rtf42 only through SelectionListType; this handler
                    ' writes nothing to Rtf42's Rtf or Text.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf42.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf42.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf43.Focused Then
                    ' Rtf43 ends tab 9. A click while a tab 9 control other than these five has
                    ' focus leaves both buttons as they were before the click.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf43.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf43.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 10 Then
                ' Tab 10 covers Rtf44 to Rtf47.
                If Me.Rtf44.Focused Then
                    ' Index 10 is compared after 12 and 0 to 9 fail, eleven comparisons in all,
                    ' before Rtf44 is tested.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf44.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf44.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf45.Focused Then
                    ' Example: tab 10, focus in Rtf45, button checked from a click in Rtf44. Rtf45
                    ' comes here, both buttons are cleared, and Rtf45 is handed None while Rtf44
                    ' keeps its bullets.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf45.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf45.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf46.Focused Then
                    ' Tab 10 has four editors, Rtf44 to Rtf47, the same count as tabs 0 and 2, so
                    ' a click with Rtf47 focused makes four Focused reads.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf46.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf46.SelectionListType = oParaStyle
                    End If
                ElseIf Me.Rtf47.Focused Then
                    ' Rtf47 ends tab 10; the numbering then continues with Rtf48, the only editor
                    ' on tab 11.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        Me.Rtf47.SelectionListType = oParaStyle
                    Else
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        Me.Rtf47.SelectionListType = oParaStyle
                    End If
                End If
            ElseIf Me.tabConc.SelectedIndex = 11 Then
                ' Tab 11 has a single editor, Rtf48. A SelectedIndex above 12, or -1 when no tab
                ' is selected, passes every branch and the click has no effect.
                If Me.Rtf48.Focused Then
                    ' With tab 11 selected, SelectedIndex is compared thirteen times, against 12
                    ' and then 0 to 11, before this test, the most of any branch; tab 12 needs
                    ' one.
                    If btnBulletedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                        ' After this removal btnBulletedList is unchecked, so the next click in
                        ' Rtf48, with no click elsewhere between, takes the Else path below.
                        Me.Rtf48.SelectionListType = oParaStyle
                    Else
                        ' Example: tab 11, Rtf48 focused, btnBulletedList unchecked. Only this one
                        ' editor can match on tab 11, so the click either reaches this path and
                        ' adds bullets or, with Rtf48 not focused, does nothing.
                        btnBulletedList.Checked = True
                        btnNumberedList.Checked = False
                        Dim oParaStyle As New ExtendedRichTextBox.ParaListStyle()
                        oParaStyle.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                        oParaStyle.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                        ' This is the last editor assignment in the handler; after it the If chain
                        ' ends, the empty Catch is skipped, and yStopCBOs is lowered.
                        Me.Rtf48.SelectionListType = oParaStyle
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        ' The flag is lowered after the Try block rather than in a Finally. It still runs after a
        ' caught Exception, but a Return or Exit Sub added inside the Try would skip this line and
        ' leave yStopCBOs True.
        yStopCBOs = False
    End Sub
End Class
