Imports caSharp

Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

#Disable Warning IDE0044 ' Adicionar modificador somente leitura
#Enable Warning IDE0044 ' Adicionar modificador somente leitura

#Region "ABAS DE TEXTOS"


    ''' <summary>
    ''' One handler serves all 49 boxes. A new box needs an entry in this Handles list and a Focused
    ''' check under its tab's branch below; without both, its shortcuts do nothing. Within a branch
    ''' the order of the Focused checks does not change the outcome, because at most one box has
    ''' focus at a time.
    ''' </summary>
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles Rtf1.KeyDown, Rtf2.KeyDown, Rtf3.KeyDown,
    Rtf4.KeyDown, Rtf5.KeyDown, Rtf6.KeyDown, Rtf7.KeyDown, Rtf8.KeyDown, Rtf9.KeyDown, Rtf10.KeyDown, Rtf11.KeyDown, Rtf12.KeyDown, Rtf13.KeyDown, Rtf14.KeyDown, Rtf15.KeyDown,
    Rtf16.KeyDown, Rtf17.KeyDown, Rtf18.KeyDown, Rtf19.KeyDown, Rtf20.KeyDown, Rtf21.KeyDown, Rtf22.KeyDown, Rtf23.KeyDown, Rtf24.KeyDown, Rtf25.KeyDown, Rtf26.KeyDown, Rtf27.KeyDown, Rtf28.KeyDown, Rtf29.KeyDown, Rtf30.KeyDown,
    Rtf31.KeyDown, Rtf32.KeyDown, Rtf33.KeyDown, Rtf34.KeyDown, Rtf35.KeyDown, Rtf36.KeyDown, Rtf37.KeyDown, Rtf38.KeyDown, Rtf39.KeyDown, Rtf40.KeyDown, Rtf41.KeyDown, Rtf42.KeyDown, Rtf43.KeyDown, Rtf44.KeyDown, Rtf45.KeyDown, Rtf46.KeyDown, Rtf47.KeyDown, Rtf48.KeyDown, rtfDoc.KeyDown

        ' While yStopCBOs is True no shortcut is handled, and every key goes to the box unchanged.
        If yStopCBOs Then Exit Sub

        ' A shortcut acts only when the focused box belongs to the tab now selected. A
        ' SelectedIndex outside 0 to 12, including -1 when no tab is selected, handles nothing.
        ' Tab 12 holds rtfDoc, the only box the ruler formats.
        If tabConc.SelectedIndex = 12 Then
            ' The box is identified through Focused, not through sender, which this handler never
            ' reads. With tab 12 selected only rtfDoc is tested, so a key pressed in any of Rtf1
            ' to Rtf48 while tab 12 is showing falls through every branch and reaches its box with
            ' no button pressed.
            If rtfDoc.Focused Then
                ' KeyCode holds the key without modifiers, and e.Control only tests that Ctrl is
                ' down. So Ctrl+Shift+B and Ctrl+Alt+B press the button too.
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    ' PerformClick runs the same Click handling as a mouse click on the button.
                    ' The shortcut therefore formats whatever box the button's handler targets,
                    ' and that target is not necessarily the box that received the key.
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    ' btnItalic's Click runs to completion before SuppressKeyPress is set. The
                    ' flag is read only after this handler returns, so swapping these two lines
                    ' would not change the outcome.
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                ' PerformClick raises Click only when the button can be selected. While
                ' btnUnderline is disabled or hidden, Ctrl+U presses nothing, and the same holds
                ' for btnBold and btnItalic with their keys.
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 0 Then
            ' Tab 0 serves four boxes, tested in the order Rtf2, Rtf3, Rtf4, Rtf1. Every branch
            ' below repeats the same three key tests with the same three buttons, 49 blocks in
            ' all, one per box. Changing or adding a shortcut means editing each block, or the
            ' boxes will stop responding alike.
            If Rtf2.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf3.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf4.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf1.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            ' Tab 1 serves Rtf5 and Rtf6 only. The branch is chosen by SelectedIndex before any
            ' focus test. A box belonging to another tab that still holds focus while tab 1 is
            ' selected is therefore never tested, and its shortcuts do nothing.
            If Rtf5.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf6.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            ' Tab 2 serves Rtf7 to Rtf10. The Focused tests form an ElseIf chain, so once one box
            ' matches, the remaining boxes of the tab are not tested for this key.
            If Rtf7.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf8.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf9.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf10.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            ' Tab 3 serves Rtf11 and Rtf12. To reach this branch, SelectedIndex 3 first fails the
            ' tests for 12, 0, 1 and 2. The tab tests therefore run with the ruler tab first and
            ' then from 0 upward, and each key costs at most thirteen index comparisons plus the
            ' focus tests of one tab.
            If Rtf11.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf12.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            ' Tab 4 serves Rtf13 to Rtf15. If none of the three holds focus, for instance when
            ' focus sits on a button or on the tab strip itself, the branch ends with nothing
            ' pressed.
            If Rtf13.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf14.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf15.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            ' Tab 5 serves five boxes, Rtf16 to Rtf20, tested in ascending order.
            If Rtf16.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf17.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf18.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf19.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf20.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            ' Tab 6 serves Rtf21 to Rtf23. A box moved to another tab in the designer must also
            ' have its block moved to that tab's branch, because the branch a box sits in is what
            ' ties it to a SelectedIndex.
            If Rtf21.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf22.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf23.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Tab 7 serves ten boxes, Rtf24 to Rtf33, the most of any tab. Example: Ctrl+U in
            ' Rtf30 with SelectedIndex 7 fails the focus tests for Rtf24 to Rtf29, matches Rtf30,
            ' and presses btnUnderline. Its key press is left for the box to receive.
            If Rtf24.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf25.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf26.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf27.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf28.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf29.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf30.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf31.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf32.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf33.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 8 Then
            ' Tab 8 serves Rtf34 to Rtf38, tested in ascending order.
            If Rtf34.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf35.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf36.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf37.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf38.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            If Rtf39.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf40.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf41.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf42.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf43.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            ' Tab 10 serves Rtf44 to Rtf47.
            If Rtf44.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf45.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf46.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            ElseIf Rtf47.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' Tab 11 serves Rtf48 alone. rtfDoc follows it in the Handles list but is tested only
            ' in the tab 12 branch at the top, so each of the 49 boxes appears in exactly one
            ' branch.
            If Rtf48.Focused Then
                If (e.Control AndAlso e.KeyCode = Keys.B) Then
                    btnBold.PerformClick()

                End If
                If (e.Control AndAlso e.KeyCode = Keys.I) Then
                    btnItalic.PerformClick()
                    e.SuppressKeyPress = True
                End If
                If (e.Control AndAlso e.KeyCode = Keys.U) Then
                    btnUnderline.PerformClick()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' NewValue is not read. The result comes from rulerDoc's LeftHangingIndent and LeftIndent
    ''' properties as they stand when the event is raised. SelectionIndent is left alone, so the
    ''' first line stays put and only the lines after it move.
    ''' </summary>
    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging

        ' A failed update is caught here and not reported, so the selection keeps its previous
        ' hanging indent.
        Try

            ' The ruler gives both left markers as absolute positions in millimetres.
            ' SelectionHangingIndent is measured from the first line's left edge, not from the
            ' page edge, so the left indent is subtracted from the hanging marker's position. With
            ' DotsPerMillimeter at 4, LeftIndent 10 and LeftHangingIndent 15 give 60 - 40 = 20
            ' pixels. The result is negative when the hanging marker sits left of the indent
            ' marker.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' NewValue is not read, and the value is taken from rulerDoc.RightIndent instead.
    ''' SelectionRightIndent is measured in pixels from the box's right edge, so a larger ruler
    ''' value pulls the text's right margin further in.
    ''' </summary>
    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging

        ' Any exception from the conversion or the setter is caught and not reported. The
        ' selection then keeps its previous right indent.
        Try

            ' The right indent is set on its own, because neither left marker enters into it. With
            ' DotsPerMillimeter at 4, a RightIndent of 5 gives 20 pixels.
            rtfDoc.SelectionRightIndent = CInt(rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Example: with DotsPerMillimeter at 4 and the hanging marker at 15, moving the left indent
    ''' from 10 to 12 sets SelectionIndent to 48 and SelectionHangingIndent to 60 - 48 = 12. Later
    ''' lines then start at 48 + 12 = 60 pixels, where they were before the move. NewValue is not
    ''' read here either.
    ''' </summary>
    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging

        ' If setting SelectionIndent throws, the hanging indent below is not updated either, and
        ' the exception is not reported.
        Try

            ' Both setters act on the paragraphs of rtfDoc's current selection only, whatever tab
            ' is showing. Each product goes through CInt on its own, which rounds to the nearest
            ' whole number with ties to even. When the products are fractional, the hanging value
            ' can therefore differ by one from rounding the difference.
            rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            ' Moving the left indent moves the base that the hanging indent is measured from, so
            ' the hanging indent is recomputed here as well. Without this, later lines would
            ' follow the first line instead of staying under the hanging marker.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both parameters, LeftIndent and HangIndent, go unread. The same two formulas as in the
    ''' LeftIndentChanging handler are used, so for one ruler state both events set identical values
    ''' on rtfDoc's selection.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged

        ' rulerDoc.LeftIndent here is the ruler's property, not this handler's LeftIndent
        ' parameter of the same name. There is no Try here, so an exception from either setter
        ' reaches whatever raised BothLeftIndentsChanged.
        rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        ' Example: with DotsPerMillimeter at 4, dragging both markers together from 10 and 15 to
        ' 15 and 20 sets SelectionIndent to 60 and SelectionHangingIndent to 80 - 60 = 20. The
        ' hanging offset is unchanged, and the whole paragraph shifts right by 20 pixels.
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)

    End Sub
#End Region

End Class
