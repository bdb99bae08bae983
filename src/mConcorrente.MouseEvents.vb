' Routes mouse events from the form's 49 rich text boxes, Rtf1 through Rtf48 plus rtfDoc. A
' clicked link's text goes to site_to. A right mouse-up on an embedded object shows the width read
' from that object. The mouse-up path picks a group of boxes from the selected page of tabConc,
' then finds the focused box in that group and reads its selection. The flag yStopCBOs, held
' elsewhere in the class, can turn the mouse-up path off entirely, while link clicks ignore it.
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Methods"
    ''' <summary>
    ''' Each of the 49 boxes shares this handler, so a link click anywhere gives the same result.
    ''' Which box raised the event is never checked, and neither the active tab nor yStopCBOs is
    ''' consulted here.
    ''' </summary>
    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles Rtf4.LinkClicked, Rtf3.LinkClicked, Rtf2.LinkClicked, Rtf1.LinkClicked, Rtf5.LinkClicked, Rtf6.LinkClicked, Rtf10.LinkClicked, Rtf8.LinkClicked, Rtf9.LinkClicked, Rtf7.LinkClicked, Rtf12.LinkClicked, Rtf11.LinkClicked, Rtf15.LinkClicked, Rtf14.LinkClicked, Rtf13.LinkClicked, Rtf20.LinkClicked, Rtf19.LinkClicked, Rtf18.LinkClicked, Rtf17.LinkClicked, Rtf16.LinkClicked, Rtf23.LinkClicked, Rtf22.LinkClicked, Rtf21.LinkClicked, Rtf33.LinkClicked, Rtf27.LinkClicked, Rtf25.LinkClicked, Rtf29.LinkClicked, Rtf28.LinkClicked, Rtf26.LinkClicked, Rtf24.LinkClicked, Rtf30.LinkClicked, Rtf31.LinkClicked, Rtf32.LinkClicked, Rtf38.LinkClicked, Rtf37.LinkClicked, Rtf36.LinkClicked, Rtf35.LinkClicked, Rtf34.LinkClicked, Rtf43.LinkClicked, Rtf42.LinkClicked, Rtf41.LinkClicked, Rtf40.LinkClicked, Rtf39.LinkClicked, Rtf47.LinkClicked, Rtf46.LinkClicked, Rtf45.LinkClicked, Rtf44.LinkClicked, Rtf48.LinkClicked, rtfDoc.LinkClicked
        ' Only the link text from the event arguments is passed on, without trimming or checks, so
        ' site_to receives exactly what the box reports as the link.
        site_to(e.LinkText)
    End Sub
    ''' <summary>
    ''' The same 49 boxes are wired here, but sender is ignored. The box that counts is the one that
    ''' has focus inside the current tab's group. If the box that raised the event is not focused,
    ''' or belongs to another tab's group, nothing is shown. Left, middle and right releases all
    ''' enter the handler; only a right release can lead to output.
    ''' </summary>
    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp, Rtf1.MouseUp, Rtf2.MouseUp, Rtf3.MouseUp, Rtf4.MouseUp, Rtf5.MouseUp, Rtf6.MouseUp, Rtf7.MouseUp, Rtf8.MouseUp, Rtf9.MouseUp, Rtf10.MouseUp, Rtf11.MouseUp, Rtf12.MouseUp, Rtf13.MouseUp, Rtf14.MouseUp, Rtf15.MouseUp, Rtf16.MouseUp, Rtf17.MouseUp, Rtf18.MouseUp, Rtf19.MouseUp, Rtf20.MouseUp, Rtf21.MouseUp, Rtf22.MouseUp, Rtf23.MouseUp, Rtf24.MouseUp, Rtf25.MouseUp, Rtf26.MouseUp, Rtf27.MouseUp, Rtf28.MouseUp, Rtf29.MouseUp, Rtf30.MouseUp, Rtf31.MouseUp, Rtf32.MouseUp, Rtf33.MouseUp, Rtf34.MouseUp, Rtf35.MouseUp, Rtf36.MouseUp, Rtf37.MouseUp, Rtf38.MouseUp, Rtf39.MouseUp, Rtf40.MouseUp, Rtf41.MouseUp, Rtf42.MouseUp, Rtf43.MouseUp, Rtf44.MouseUp, Rtf45.MouseUp, Rtf46.MouseUp, Rtf47.MouseUp, Rtf48.MouseUp
        ' While yStopCBOs is True the whole handler is skipped, whatever button, tab or selection
        ' is involved.
        If yStopCBOs Then Exit Sub
        ' The tab index chooses which boxes are tested: 0 for Rtf1–Rtf4, 1 for Rtf5–Rtf6, 2 for
        ' Rtf7–Rtf10, 3 for Rtf11–Rtf12, 4 for Rtf13–Rtf15, 5 for Rtf16–Rtf20, 6 for Rtf21–Rtf23,
        ' 7 for Rtf24–Rtf33, 8 for Rtf34–Rtf38, 9 for Rtf39–Rtf43, 10 for Rtf44–Rtf47, 11 for
        ' Rtf48 and 12 for rtfDoc. Any other index falls through every branch and does nothing.
        If tabConc.SelectedIndex = 8 Then
            ' A Windows Forms control reports Focused only while it holds input focus, so at most
            ' one box in the ElseIf chain matches. The order of the tests does not change which
            ' box is read.
            If Rtf34.Focused Then
                ' For example, if the user selects a single embedded object in Rtf34 and releases
                ' the right button, SelectionType is Object. SelectedObject() is then called, and
                ' the Width of its sizel member is converted to a string for the message box. When
                ' plain text is selected, SelectionType is not Object, so no message appears even
                ' on a right click.
                If e.Button = MouseButtons.Right AndAlso (Rtf34.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf34.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf34.SelectedObject().sizel.Width))
            ElseIf Rtf35.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf35.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf35.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf35.SelectedObject().sizel.Width))
            ElseIf Rtf36.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf36.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf36.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf36.SelectedObject().sizel.Width))
            ElseIf Rtf37.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf37.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf37.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf37.SelectedObject().sizel.Width))
            ElseIf Rtf38.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf38.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf38.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf38.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 9 Then
            ' On tab 9 the same right-click test runs against Rtf39 to Rtf43. A focused box from
            ' another tab's group is ignored here.
            If Rtf39.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf39.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf39.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf39.SelectedObject().sizel.Width))
            ElseIf Rtf40.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf40.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf40.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf40.SelectedObject().sizel.Width))
            ElseIf Rtf41.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf41.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf41.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf41.SelectedObject().sizel.Width))
            ElseIf Rtf42.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf42.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf42.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf42.SelectedObject().sizel.Width))
            ElseIf Rtf43.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf43.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf43.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf43.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 10 Then
            ' Tab 10 holds four boxes, Rtf44 to Rtf47. Rtf48 is not tested here even though it
            ' shares the handler.
            If Rtf44.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf44.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf44.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf44.SelectedObject().sizel.Width))
            ElseIf Rtf45.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf45.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf45.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf45.SelectedObject().sizel.Width))
            ElseIf Rtf46.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf46.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf46.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf46.SelectedObject().sizel.Width))
            ElseIf Rtf47.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf47.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf47.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf47.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 11 Then
            ' Tab 11 has only Rtf48, so this is the single check made when that page is selected.
            If Rtf48.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf48.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf48.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf48.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 7 Then
            ' Tab 7 is the largest group, ten boxes from Rtf24 to Rtf33. Every branch repeats the
            ' same button and selection test, so a change to that test has to be made in each
            ' branch.
            If Rtf24.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf24.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf24.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf24.SelectedObject().sizel.Width))
            ElseIf Rtf25.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf25.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf25.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf25.SelectedObject().sizel.Width))
            ElseIf Rtf26.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf26.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf26.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf26.SelectedObject().sizel.Width))
            ElseIf Rtf27.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf27.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf27.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf27.SelectedObject().sizel.Width))
            ElseIf Rtf28.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf28.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf28.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf28.SelectedObject().sizel.Width))
            ElseIf Rtf29.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf29.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf29.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf29.SelectedObject().sizel.Width))
            ElseIf Rtf30.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf30.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf30.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf30.SelectedObject().sizel.Width))
            ElseIf Rtf31.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf31.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf31.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf31.SelectedObject().sizel.Width))
            ElseIf Rtf32.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf32.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf32.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf32.SelectedObject().sizel.Width))
            ElseIf Rtf33.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf33.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf33.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf33.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 0 Then
            ' Tab 0 tests Rtf2, Rtf3 and Rtf4 before Rtf1. Because only one control can be
            ' focused, this order has no effect on the result.
            If Rtf2.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf2.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf2.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf2.SelectedObject().sizel.Width))
            ElseIf Rtf3.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf3.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf3.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf3.SelectedObject().sizel.Width))
            ElseIf Rtf4.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf4.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf4.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf4.SelectedObject().sizel.Width))
            ElseIf Rtf1.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf1.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf1.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf1.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 1 Then
            ' Tab 1 covers only Rtf5 and Rtf6.
            If Rtf5.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf5.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf5.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf5.SelectedObject().sizel.Width))
            ElseIf Rtf6.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf6.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf6.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf6.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 2 Then
            ' Tab 2 covers Rtf7 to Rtf10. A right click on an object in any of them shows that
            ' object's width, as on the other tabs.
            If Rtf7.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf7.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf7.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf7.SelectedObject().sizel.Width))
            ElseIf Rtf8.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf8.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf8.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf8.SelectedObject().sizel.Width))
            ElseIf Rtf9.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf9.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf9.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf9.SelectedObject().sizel.Width))
            ElseIf Rtf10.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf10.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf10.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf10.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 3 Then
            ' Tab 3 covers Rtf11 and Rtf12.
            If Rtf11.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf11.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf11.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf11.SelectedObject().sizel.Width))
            ElseIf Rtf12.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf12.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf12.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf12.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 4 Then
            ' Tab 4 covers Rtf13, Rtf14 and Rtf15.
            If Rtf13.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf13.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf13.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf13.SelectedObject().sizel.Width))
            ElseIf Rtf14.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf14.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf14.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf14.SelectedObject().sizel.Width))
            ElseIf Rtf15.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf15.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf15.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf15.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 5 Then
            ' Tab 5 covers five boxes, Rtf16 to Rtf20.
            If Rtf16.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf16.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf16.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf16.SelectedObject().sizel.Width))
            ElseIf Rtf17.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf17.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf17.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf17.SelectedObject().sizel.Width))
            ElseIf Rtf18.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf18.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf18.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf18.SelectedObject().sizel.Width))
            ElseIf Rtf19.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf19.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf19.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf19.SelectedObject().sizel.Width))
            ElseIf Rtf20.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf20.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf20.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf20.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 6 Then
            ' Tab 6 covers Rtf21, Rtf22 and Rtf23.
            If Rtf21.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf21.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf21.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf21.SelectedObject().sizel.Width))
            ElseIf Rtf22.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf22.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf22.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf22.SelectedObject().sizel.Width))
            ElseIf Rtf23.Focused Then
                If e.Button = MouseButtons.Right AndAlso (Rtf23.SelectionType = RichTextBoxSelectionTypes.Object OrElse Rtf23.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(Rtf23.SelectedObject().sizel.Width))
            End If
        ElseIf tabConc.SelectedIndex = 12 Then
            ' Tab 12 is the only page where rtfDoc is tested. A right click on an object in rtfDoc
            ' while another page is selected shows nothing.
            If rtfDoc.Focused Then
                ' MultiObject counts as well as Object, so the width is shown when several objects
                ' are selected at once.
                If e.Button = MouseButtons.Right AndAlso (rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject) Then MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject().sizel.Width))
            End If
        End If
    End Sub
#End Region
End Class
