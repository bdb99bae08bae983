' Toggles numbered-list formatting on the rich text editor that has focus on the active page of
' tabCliente, and keeps the two list toolbar buttons in step with it. The page index picks a group
' of editors (8: rtfDoc; 0: Rtf1–Rtf2; 1: Rtf3–Rtf8; 2: Rtf9–Rtf10; 3: Rtf11–Rtf16; 4:
' Rtf17–Rtf22; 5: Rtf23–Rtf29; 6: Rtf30–Rtf36; 7: Rtf37–Rtf42). Focused then picks one editor, and
' btnNumberedList.Checked picks the direction. Each branch that acts clears btnBulletedList,
' writes the new numbered state and assigns a fresh ParaListStyle to that editor's
' SelectionListType. yStopCBOs stays True for the whole run.
Imports caSharp.ExtendedRichTextBox

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per click of btnNumberedList through the Handles clause, and never reads sender or
    ''' e. Three pieces of state, read at click time in this order, decide the result: the selected
    ''' page index, which editor reports Focused, and the button's own Checked value. Nothing is
    ''' returned. The only effects are the two buttons' Checked values and the list format of the
    ''' focused editor's selection.
    ''' </summary>
    Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) Handles btnNumberedList.Click
        ' The flag is raised before any button or editor is touched. Any code in the form that
        ' reads yStopCBOs while this handler runs therefore sees it set, including handlers raised
        ' by the Checked assignments or by the formatting change. It is lowered only after the Try
        ' block.
        yStopCBOs = True
        ' Any exception raised inside the block is caught and discarded. Execution then continues
        ' to the line that clears yStopCBOs, so the handler does not leave with the flag still
        ' True.
        Try
            ' Page 8 is tested first and holds a single editor, rtfDoc. The later tests cover
            ' pages 0 to 7 in order. Any other SelectedIndex, such as -1 when no page is selected,
            ' matches no branch, and the click then only raises and clears yStopCBOs.
            If tabCliente.SelectedIndex = 8 Then
                ' Only an editor that reports Focused is changed. If focus is elsewhere when the
                ' click arrives, nothing more runs for page 8, and neither button's Checked value
                ' changes.
                If rtfDoc.Focused Then
                    ' The button's current Checked value is read before either branch rewrites it,
                    ' and that makes the click a toggle. True is treated as numbering on and
                    ' switches it off; False switches it on. The choice rests on the button alone,
                    ' not on the editor's current paragraph format.
                    If btnNumberedList.Checked Then
                        ' Cleared on both paths so that the bulleted and numbered buttons never
                        ' show as checked together. On this off path it leaves no list button
                        ' checked at all.
                        btnBulletedList.Checked = False
                        ' Because the button is now False, the next click with rtfDoc still
                        ' focused falls into the Else path and turns numbering back on.
                        btnNumberedList.Checked = False
                        ' A new ParaListStyle is built on every click and is not shared. It is
                        ' declared inside this branch, so the Else branch can declare its own
                        ' variable with the same name.
                        Dim style As New ParaListStyle
                        ' The off path takes the list type None, as the rtfDoc block does; the
                        ' other branch switches numbering on with Numbered and RightParenthesis.
                        style.Type = ParaListStyle.ListType.None
                        ' Style is written as well as Type, so neither field is left at whatever
                        ' the constructor supplies. The value handed over is fully specified on
                        ' both fields.
                        style.Style = ParaListStyle.ListStyle.None
                        ' This assignment comes after the buttons are updated. If it throws, the
                        ' Catch below swallows the exception, the buttons keep the state already
                        ' written, and the editor's formatting is left as it was before the click.
                        rtfDoc.SelectionListType = style
                    Else
                        ' Reached when the button read False. The bulleted button is cleared first
                        ' because the selection is about to take a numbered list type, and only
                        ' one list button is meant to show as checked.
                        btnBulletedList.Checked = False
                        ' Marking the button checked records that numbering is now on, so the next
                        ' click on the same editor takes the off path.
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        ' Numbered is the list type written on every on path. None, on the off
                        ' paths, is the only other list type this handler ever writes.
                        style.Type = ParaListStyle.ListType.Numbered
                        ' Every on path in this handler pairs Numbered with RightParenthesis, so
                        ' numbering started from any of the editors gets the same marker style.
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 8 is selected, rtfDoc is focused and the button is
                        ' unchecked. The read gives False, so this Else runs, the button becomes
                        ' True and rtfDoc's selection gets Numbered with RightParenthesis. A
                        ' second click reads True and takes the off path above.
                        rtfDoc.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' Page 0 holds two editors, Rtf1 and Rtf2, tested in that order; the first one
                ' that reports Focused is the one changed. If neither has focus, the page is left
                ' alone, buttons included.
                If Rtf1.Focused Then
                    ' This is the same toggle as for rtfDoc: the current Checked value sets the
                    ' direction before the lines below overwrite it.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        ' The off-path style goes to Rtf1 only. Rtf2 and the editors on other
                        ' pages keep their formatting.
                        Rtf1.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 0, Rtf1 focused, button unchecked. The Else runs, the
                        ' buttons end as bulleted False and numbered True, and Rtf1's selection
                        ' gets a numbered list.
                        Rtf1.SelectionListType = style
                    End If
                ElseIf Rtf2.Focused Then
                    ' Within this handler every editor shares the one button. Suppose numbering
                    ' was switched on in Rtf1 and the button still reads True when Rtf2 gets
                    ' focus. Then the first click in Rtf2 takes this off path, writes None to Rtf2
                    ' and unchecks the button, and a second click turns numbering on there.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf2.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Only Rtf2 is reached on this path because the ElseIf chain stops at the
                        ' first focused editor. The same click never also changes Rtf1.
                        Rtf2.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' Page 1 has six editors, Rtf3 through Rtf8, checked in numeric order. An editor
                ' on this page without its own ElseIf block of the same shape would be ignored by
                ' this button.
                If Rtf3.Focused Then
                    ' Example: page 1, Rtf3 focused, button checked from an earlier click. The
                    ' read gives True, so numbering is removed from Rtf3's selection and both
                    ' buttons end unchecked.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf3.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' The style object is only created and assigned here; the handler keeps no
                        ' reference to it after the branch ends.
                        Rtf3.SelectionListType = style
                    End If
                ElseIf Rtf4.Focused Then
                    ' Rtf4 is tested only when Rtf3 does not report focus. Only one control holds
                    ' focus at a time, so the order decides which block runs for a given editor,
                    ' not whether two editors change together.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf4.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 1, Rtf4 focused, button False. Control reaches this Else,
                        ' the button becomes True and Rtf4's selection is set to Numbered with
                        ' RightParenthesis.
                        Rtf4.SelectionListType = style
                    End If
                ElseIf Rtf5.Focused Then
                    ' For Rtf5 the direction again comes from the shared button, not from what
                    ' Rtf5 currently shows. A click with the button False writes Numbered again
                    ' even if Rtf5's selection already has a numbered list.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf5.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf5.SelectionListType = style
                    End If
                ElseIf Rtf6.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        ' After this path both buttons are False for Rtf6, the same toolbar state
                        ' left by switching numbering off in any other editor.
                        Rtf6.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf6.SelectionListType = style
                    End If
                ElseIf Rtf7.Focused Then
                    ' Example: page 1, Rtf7 focused, button True left over from work in Rtf6. The
                    ' off path runs, Rtf7 gets None and the button clears, and one more click puts
                    ' a numbered list on Rtf7.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf7.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf7.SelectionListType = style
                    End If
                ElseIf Rtf8.Focused Then
                    ' Rtf8 closes the page 1 chain. If none of Rtf3 through Rtf8 has focus, the
                    ' click ends without touching either button.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf8.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf8.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' Page 2 holds Rtf9 and Rtf10. The chain has no final Else, so a click with focus
                ' outside both editors does nothing on this page.
                If Rtf9.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf9.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 2, Rtf9 focused, button False. Rtf9 gets Numbered and
                        ' RightParenthesis, bulleted is set False and numbered becomes True.
                        Rtf9.SelectionListType = style
                    End If
                ElseIf Rtf10.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        ' Only Rtf10 gets the None style here, even when the button's True value
                        ' came from a click made in Rtf9.
                        Rtf10.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf10.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Page 3 holds six editors, Rtf11 through Rtf16. Its group is searched only after
                ' pages 8, 0, 1 and 2 have failed to match, because the page tests form one
                ' If/ElseIf chain on SelectedIndex.
                If Rtf11.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf11.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 3, Rtf11 focused, button False. This Else checks the
                        ' button and writes Numbered with RightParenthesis to Rtf11, and the next
                        ' click in Rtf11 removes it.
                        Rtf11.SelectionListType = style
                    End If
                ElseIf Rtf12.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf12.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf12.SelectionListType = style
                    End If
                ElseIf Rtf13.Focused Then
                    ' For Rtf13 a click with the button True removes numbering by writing None to
                    ' both fields. The bulleted button is cleared too, although on this path it
                    ' may already be False.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf13.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf13.SelectionListType = style
                    End If
                ElseIf Rtf14.Focused Then
                    ' For Rtf14 the on and off paths differ only in the numbered button value and
                    ' the two style fields written. The bulleted button ends False either way.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf14.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf14.SelectionListType = style
                    End If
                ElseIf Rtf15.Focused Then
                    ' The off path for Rtf15 writes Type None with ListStyle.None, the same
                    ' pair used everywhere in this handler to switch numbering off.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        ' Rtf15 gets the off style only when the button reads True at click time.
                        ' A numbered list already in Rtf15 is not removed by a click made while
                        ' the button reads False.
                        Rtf15.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf15.SelectionListType = style
                    End If
                ElseIf Rtf16.Focused Then
                    ' Rtf16 is the last editor checked for page 3. If none of Rtf11 through Rtf16
                    ' has focus, nothing is changed.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf16.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf16.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Page 4 holds Rtf17 through Rtf22. Only this group is searched while page 4 is
                ' selected, so an editor from another group is never changed here, whatever its
                ' Focused value.
                If Rtf17.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf17.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 4, Rtf17 focused, button False. The button becomes True
                        ' and Rtf17's selection turns into a numbered list with the
                        ' right-parenthesis style.
                        Rtf17.SelectionListType = style
                    End If
                ElseIf Rtf18.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf18.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf18.SelectionListType = style
                    End If
                ElseIf Rtf19.Focused Then
                    ' Example: page 4, Rtf19 focused after numbering was turned on in Rtf18. The
                    ' button still reads True, so Rtf19 gets None and both buttons end False.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf19.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf19.SelectionListType = style
                    End If
                ElseIf Rtf20.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf20.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf20.SelectionListType = style
                    End If
                ElseIf Rtf21.Focused Then
                    ' Rtf21's on path writes the same Numbered and RightParenthesis pair as every
                    ' other editor, so lists look alike across the page.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf21.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf21.SelectionListType = style
                    End If
                ElseIf Rtf22.Focused Then
                    ' Rtf22 closes the page 4 group; a click with focus elsewhere on this page
                    ' leaves both buttons as they were.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf22.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf22.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                ' Page 5 holds seven editors, Rtf23 through Rtf29, and shares the largest group
                ' size with page 6.
                If Rtf23.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf23.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf23.SelectionListType = style
                    End If
                ElseIf Rtf24.Focused Then
                    ' For Rtf24, reading True sends control to the off path, which clears both
                    ' buttons before writing None to Rtf24's selection.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf24.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf24.SelectionListType = style
                    End If
                ElseIf Rtf25.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf25.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 5, Rtf25 focused, button False. This Else makes the button
                        ' True and gives Rtf25 a numbered list.
                        Rtf25.SelectionListType = style
                    End If
                ElseIf Rtf26.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf26.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf26.SelectionListType = style
                    End If
                ElseIf Rtf27.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf27.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf27.SelectionListType = style
                    End If
                ElseIf Rtf28.Focused Then
                    ' The Rtf28 block follows the same order as the others: buttons first, then a
                    ' fresh style object, then the assignment to the editor.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf28.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf28.SelectionListType = style
                    End If
                ElseIf Rtf29.Focused Then
                    ' Rtf29 is the last editor on page 5; the chain ends after its block with no
                    ' fallback.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf29.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf29.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                ' Page 6 holds seven editors, Rtf30 through Rtf36, the same count as page 5,
                ' tested in numeric order.
                If Rtf30.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf30.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 6, Rtf30 focused, button False. Rtf30 gets Numbered with
                        ' RightParenthesis, and the following click in Rtf30 reads True and
                        ' removes it.
                        Rtf30.SelectionListType = style
                    End If
                ElseIf Rtf31.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf31.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf31.SelectionListType = style
                    End If
                ElseIf Rtf32.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf32.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf32.SelectionListType = style
                    End If
                ElseIf Rtf33.Focused Then
                    ' For Rtf33, a button left True by another editor on this page sends the first
                    ' click to this off path, writing None instead of starting a list.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf33.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf33.SelectionListType = style
                    End If
                ElseIf Rtf34.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf34.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf34.SelectionListType = style
                    End If
                ElseIf Rtf35.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf35.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf35.SelectionListType = style
                    End If
                ElseIf Rtf36.Focused Then
                    ' Rtf36 is the last editor tested for page 6; focus outside Rtf30 through
                    ' Rtf36 leaves everything unchanged.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf36.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf36.SelectionListType = style
                    End If
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Page 7 holds the last group, Rtf37 through Rtf42. After it the page chain ends
                ' with no Else, so an index outside 0 to 8 changes nothing.
                If Rtf37.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf37.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        ' Example: page 7, Rtf37 focused, button False. The numbered button
                        ' becomes True, bulleted is False and Rtf37's selection is numbered.
                        Rtf37.SelectionListType = style
                    End If
                ElseIf Rtf38.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf38.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf38.SelectionListType = style
                    End If
                ElseIf Rtf39.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf39.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf39.SelectionListType = style
                    End If
                ElseIf Rtf40.Focused Then
                    ' For Rtf40 the off path writes None to both fields and leaves neither list
                    ' button checked, as on every other off path.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf40.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf40.SelectionListType = style
                    End If
                ElseIf Rtf41.Focused Then
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf41.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf41.SelectionListType = style
                    End If
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the final editor in the whole chain and follows the same toggle as
                    ' every block before it.
                    If btnNumberedList.Checked Then
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = False
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.None
                        style.Style = ParaListStyle.ListStyle.None
                        Rtf42.SelectionListType = style
                    Else
                        btnBulletedList.Checked = False
                        btnNumberedList.Checked = True
                        Dim style As New ParaListStyle
                        style.Type = ParaListStyle.ListType.Numbered
                        style.Style = ParaListStyle.ListStyle.RightParenthesis
                        Rtf42.SelectionListType = style
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' This line is reached both on the normal path and after a swallowed exception, so the
        ' flag returns to False whichever way the Try block ends. Code that tests yStopCBOs after
        ' this click sees it cleared.
        yStopCBOs = False
    End Sub

End Class
