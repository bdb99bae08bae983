' Routes the form's Redo, Select All and Cut commands to whichever edit control the user is
' working in. Each handler serves both a toolbar or menu item and a context-menu item. It first
' checks the two text boxes TextTit and TextTip, then uses tabConc.SelectedIndex to pick the page
' and Focused to pick the control on that page. The rich-text boxes map to pages in numeric order:
' Rtf1–Rtf4 on page 0, Rtf5–Rtf6 on 1, Rtf7–Rtf10 on 2, and so on up to Rtf48 on page 11, with
' rtfDoc on page 12. While a page control is being edited, the form-level flag yStopCBOs is set
' True, and it is set back to False afterwards.
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

#Region " clicks "

    ' redo
    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        ' Redo is not offered for TextTit or TextTip. When either has focus, the handler returns
        ' before yStopCBOs is touched, so the flag keeps whatever value it had. Or evaluates both
        ' Focused reads, which is harmless because reading Focused changes nothing.
        If (TextTip.Focused Or TextTit.Focused) Then Exit Sub
        ' yStopCBOs is held True for the whole page dispatch below and is cleared at the end of
        ' the method. Nothing in this method reads it; it is only raised around the edit call.
        yStopCBOs = True
        ' On page 12 the redo always goes to rtfDoc, whether or not it has focus. So a redo issued
        ' while focus is elsewhere on that page still acts on rtfDoc.
        If (tabConc.SelectedIndex = 12) Then
            rtfDoc.Redo
        ElseIf (tabConc.SelectedIndex = 0) Then
            If Rtf1.Focused Then
                Rtf1.Redo
            ElseIf Rtf2.Focused Then
                Rtf2.Redo
            ElseIf Rtf3.Focused Then
                Rtf3.Redo
            ElseIf Rtf4.Focused Then
                Rtf4.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 1) Then
            If Rtf5.Focused Then
                Rtf5.Redo
            ElseIf Rtf6.Focused Then
                Rtf6.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 2) Then
            If Rtf7.Focused Then
                Rtf7.Redo
            ElseIf Rtf8.Focused Then
                Rtf8.Redo
            ElseIf Rtf9.Focused Then
                Rtf9.Redo
            ElseIf Rtf10.Focused Then
                Rtf10.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 3) Then
            If Rtf11.Focused Then
                Rtf11.Redo
            ElseIf Rtf12.Focused Then
                Rtf12.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 4) Then
            If Rtf13.Focused Then
                Rtf13.Redo
            ElseIf Rtf14.Focused Then
                Rtf14.Redo
            ElseIf Rtf15.Focused Then
                Rtf15.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 5) Then
            If Rtf16.Focused Then
                Rtf16.Redo
            ElseIf Rtf17.Focused Then
                Rtf17.Redo
            ElseIf Rtf18.Focused Then
                Rtf18.Redo
            ElseIf Rtf19.Focused Then
                Rtf19.Redo
            ElseIf Rtf20.Focused Then
                Rtf20.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 6) Then
            If Rtf21.Focused Then
                Rtf21.Redo
            ElseIf Rtf22.Focused Then
                Rtf22.Redo
            ElseIf Rtf23.Focused Then
                Rtf23.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 7) Then
            If Rtf24.Focused Then
                Rtf24.Redo
            ElseIf Rtf25.Focused Then
                Rtf25.Redo
            ElseIf Rtf26.Focused Then
                Rtf26.Redo
            ElseIf Rtf27.Focused Then
                Rtf27.Redo
            ElseIf Rtf28.Focused Then
                Rtf28.Redo
            ElseIf Rtf29.Focused Then
                Rtf29.Redo
            ElseIf Rtf30.Focused Then
                Rtf30.Redo
            ElseIf Rtf31.Focused Then
                Rtf31.Redo
            ElseIf Rtf32.Focused Then
                Rtf32.Redo
            ElseIf Rtf33.Focused Then
                Rtf33.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 8) Then
            If Rtf34.Focused Then
                Rtf34.Redo
            ElseIf Rtf35.Focused Then
                Rtf35.Redo
            ElseIf Rtf36.Focused Then
                Rtf36.Redo
            ElseIf Rtf37.Focused Then
                Rtf37.Redo
            ElseIf Rtf38.Focused Then
                Rtf38.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 9) Then
            If Rtf39.Focused Then
                Rtf39.Redo
            ElseIf Rtf40.Focused Then
                Rtf40.Redo
            ElseIf Rtf41.Focused Then
                Rtf41.Redo
            ElseIf Rtf42.Focused Then
                Rtf42.Redo
            ElseIf Rtf43.Focused Then
                Rtf43.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 10) Then
            If Rtf44.Focused Then
                Rtf44.Redo
            ElseIf Rtf45.Focused Then
                Rtf45.Redo
            ElseIf Rtf46.Focused Then
                Rtf46.Redo
            ElseIf Rtf47.Focused Then
                Rtf47.Redo
            End If
        ElseIf (tabConc.SelectedIndex = 11) Then
            ' Page 11 redoes Rtf48 without checking focus, as Select All does. Cut, by contrast,
            ' requires Rtf48 to be focused.
            Rtf48.Redo
        End If
        ' The flag is cleared for every SelectedIndex value, including any index outside 0–12
        ' where no branch ran.
        yStopCBOs = False
    End Sub

    ' select all
    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        ' TextTip and TextTit are tried before the page dispatch and outside the yStopCBOs
        ' bracket. Selecting all in them therefore never sets the flag. The test order is the
        ' reverse of Cut's, but only one of them can be focused.
        If (TextTip.Focused) Then
            TextTip.SelectAll
        ElseIf (TextTit.Focused) Then
            TextTit.SelectAll
        Else
            ' From here on every path runs with yStopCBOs True until it is reset at the end of the
            ' Else branch.
            yStopCBOs = True
            If (tabConc.SelectedIndex = 12) Then
                rtfDoc.SelectAll
            ElseIf (tabConc.SelectedIndex = 0) Then
                ' Page 0 also covers its plain text fields, and Rtf1 is tested last rather than
                ' first. Because only the focused control matches, the order has no effect on
                ' which control is selected. t0DataPerfil has no branch here, so Select All does
                ' nothing while it has focus, although Cut handles it.
                If t0nbrEmpresas.Focused Then
                    t0nbrEmpresas.SelectAll
                ElseIf t0Movel.Focused Then
                    t0Movel.SelectAll
                ElseIf t0Comercial.Focused Then
                    t0Comercial.SelectAll
                ElseIf t0nbrServosEscala.Focused Then
                    t0nbrServosEscala.SelectAll
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectAll
                ElseIf Rtf3.Focused Then
                    Rtf3.SelectAll
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectAll
                ElseIf t0Subsidia.Focused Then
                    t0Subsidia.SelectAll
                ElseIf t0SubsidiariaDeQuem.Focused Then
                    t0SubsidiariaDeQuem.SelectAll
                ElseIf t0EmpresaPubPrivada.Focused Then
                    t0EmpresaPubPrivada.SelectAll
                ElseIf t0Mail.Focused Then
                    t0Mail.SelectAll
                ElseIf t0Site.Focused Then
                    t0Site.SelectAll
                ElseIf Rtf1.Focused Then
                    Rtf1.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 1) Then
                ' Page 1 adds the two counter fields ahead of its rich-text boxes. Any focused
                ' control not listed leaves every selection unchanged.
                If t1nbrSubsidiarias.Focused Then
                    t1nbrSubsidiarias.SelectAll
                ElseIf t1nbrEmpregaSubsidiarias.Focused Then
                    t1nbrEmpregaSubsidiarias.SelectAll
                ElseIf Rtf5.Focused Then
                    Rtf5.SelectAll
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 2) Then
                ' Page 2 handles t2FaturacaoAno and t2LucroAno but not t2DataFimAnoFiscal, which
                ' only Cut treats specially.
                If t2FaturacaoAno.Focused Then
                    t2FaturacaoAno.SelectAll
                ElseIf t2LucroAno.Focused Then
                    t2LucroAno.SelectAll
                ElseIf Rtf7.Focused Then
                    Rtf7.SelectAll
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectAll
                ElseIf Rtf9.Focused Then
                    Rtf9.SelectAll
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 3) Then
                If Rtf11.Focused Then
                    Rtf11.SelectAll
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 4) Then
                If Rtf13.Focused Then
                    Rtf13.SelectAll
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectAll
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 5) Then
                If Rtf16.Focused Then
                    Rtf16.SelectAll
                ElseIf Rtf17.Focused Then
                    Rtf17.SelectAll
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectAll
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectAll
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 6) Then
                If Rtf21.Focused Then
                    Rtf21.SelectAll
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectAll
                ElseIf Rtf23.Focused Then
                    Rtf23.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 7) Then
                If Rtf24.Focused Then
                    Rtf24.SelectAll
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectAll
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectAll
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectAll
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectAll
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectAll
                ElseIf Rtf30.Focused Then
                    Rtf30.SelectAll
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectAll
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectAll
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 8) Then
                If Rtf34.Focused Then
                    Rtf34.SelectAll
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectAll
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectAll
                ElseIf Rtf37.Focused Then
                    Rtf37.SelectAll
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 9) Then
                If Rtf39.Focused Then
                    Rtf39.SelectAll
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectAll
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectAll
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectAll
                ElseIf Rtf43.Focused Then
                    Rtf43.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 10) Then
                If Rtf44.Focused Then
                    Rtf44.SelectAll
                ElseIf Rtf45.Focused Then
                    Rtf45.SelectAll
                ElseIf Rtf46.Focused Then
                    Rtf46.SelectAll
                ElseIf Rtf47.Focused Then
                    Rtf47.SelectAll
                End If
            ElseIf (tabConc.SelectedIndex = 11) Then
                ' Page 11 selects all of Rtf48 whether or not it has focus.
                Rtf48.SelectAll
            End If
            ' This reset sits inside the Else branch, matching the place where the flag was
            ' raised. The TextTip and TextTit paths never change it.
            yStopCBOs = False
        End If
    End Sub

    ' cut
    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        ' Every Cut in this handler is guarded by SelectionLength > 0. With an empty selection no
        ' Cut call is made, so both the control's text and the clipboard stay exactly as they
        ' were.
        If (TextTit.Focused) Then
            If TextTit.SelectionLength > 0 Then TextTit.Cut
        ElseIf (TextTip.Focused) Then
            If TextTip.SelectionLength > 0 Then TextTip.Cut
        Else
            ' yStopCBOs brackets only the page-control cuts, not the TextTit and TextTip cuts
            ' above.
            yStopCBOs = True
            If (tabConc.SelectedIndex = 12) Then
                ' rtfDoc is cut on page 12 without any focus test. The selection test is applied
                ' twice with the same outcome, so the cut happens only when rtfDoc has a non-empty
                ' selection.
                If rtfDoc.SelectionLength > 0 Then
                    If rtfDoc.SelectionLength > 0 Then rtfDoc.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 0) Then
                ' On page 0 the text fields and Rtf2–Rtf4 are tested before Rtf1, and t0DataPerfil
                ' is included here although Select All skips it. Since only one control is
                ' focused, the order does not decide the target.
                If t0nbrEmpresas.Focused Then
                    If t0nbrEmpresas.SelectionLength > 0 Then t0nbrEmpresas.Cut
                ElseIf t0nbrServosEscala.Focused Then
                    If t0nbrServosEscala.SelectionLength > 0 Then t0nbrServosEscala.Cut
                ElseIf t0Movel.Focused Then
                    If t0Movel.SelectionLength > 0 Then t0Movel.Cut
                ElseIf t0Comercial.Focused Then
                    If t0Comercial.SelectionLength > 0 Then t0Comercial.Cut
                ElseIf Rtf2.Focused Then
                    If Rtf2.SelectionLength > 0 Then Rtf2.Cut
                ElseIf Rtf3.Focused Then
                    If Rtf3.SelectionLength > 0 Then Rtf3.Cut
                ElseIf Rtf4.Focused Then
                    If Rtf4.SelectionLength > 0 Then Rtf4.Cut
                ElseIf (t0DataPerfil.Focused) Then
                    ' Me.t0DataPerfil and t0DataPerfil name the same control, so the guard and the
                    ' Cut act on one selection.
                    If Me.t0DataPerfil.SelectionLength > 0 Then t0DataPerfil.Cut
                ElseIf t0Subsidia.Focused Then
                    If t0Subsidia.SelectionLength > 0 Then t0Subsidia.Cut
                ElseIf t0SubsidiariaDeQuem.Focused Then
                    If t0SubsidiariaDeQuem.SelectionLength > 0 Then t0SubsidiariaDeQuem.Cut
                ElseIf t0EmpresaPubPrivada.Focused Then
                    If t0EmpresaPubPrivada.SelectionLength > 0 Then t0EmpresaPubPrivada.Cut
                ElseIf t0Mail.Focused Then
                    If t0Mail.SelectionLength > 0 Then t0Mail.Cut
                ElseIf t0Site.Focused Then
                    If t0Site.SelectionLength > 0 Then t0Site.Cut
                ElseIf Rtf1.Focused Then
                    If Rtf1.SelectionLength > 0 Then Rtf1.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 1) Then
                ' Page 1 cuts from the two counter fields or from Rtf5 and Rtf6, whichever has
                ' focus.
                If t1nbrSubsidiarias.Focused Then
                    If t1nbrSubsidiarias.SelectionLength > 0 Then t1nbrSubsidiarias.Cut
                ElseIf t1nbrEmpregaSubsidiarias.Focused Then
                    If t1nbrEmpregaSubsidiarias.SelectionLength > 0 Then t1nbrEmpregaSubsidiarias.Cut
                ElseIf Rtf5.Focused Then
                    If Rtf5.SelectionLength > 0 Then Rtf5.Cut
                ElseIf Rtf6.Focused Then
                    If Rtf6.SelectionLength > 0 Then Rtf6.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 2) Then
                If t2FaturacaoAno.Focused Then
                    If t2FaturacaoAno.SelectionLength > 0 Then t2FaturacaoAno.Cut
                ElseIf t2LucroAno.Focused Then
                    If t2LucroAno.SelectionLength > 0 Then t2LucroAno.Cut
                ElseIf t2DataFimAnoFiscal.Focused Then
                    ' For t2DataFimAnoFiscal, its whole text is copied into tmpTextBox and cut
                    ' from there, so the user's own selection in the field is ignored. For
                    ' example, with Text "ab", tmpTextBox gets "ab" and SelectAll gives
                    ' SelectionLength 2. Cut then puts "ab" on the clipboard and empties
                    ' tmpTextBox, while t2DataFimAnoFiscal still shows "ab".
                    tmpTextBox.Text = t2DataFimAnoFiscal.Text
                    tmpTextBox.SelectAll
                    ' If t2DataFimAnoFiscal is empty, SelectAll leaves SelectionLength at 0, no
                    ' Cut is made and the clipboard keeps its previous content. Any text in
                    ' tmpTextBox is still replaced by the empty string.
                    If tmpTextBox.SelectionLength > 0 Then tmpTextBox.Cut
                ElseIf Rtf7.Focused Then
                    If Rtf7.SelectionLength > 0 Then Rtf7.Cut
                ElseIf Rtf8.Focused Then
                    If Rtf8.SelectionLength > 0 Then Rtf8.Cut
                ElseIf Rtf9.Focused Then
                    If Rtf9.SelectionLength > 0 Then Rtf9.Cut
                ElseIf Rtf10.Focused Then
                    If Rtf10.SelectionLength > 0 Then Rtf10.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 3) Then
                If Rtf11.Focused Then
                    If Rtf11.SelectionLength > 0 Then Rtf11.Cut
                ElseIf Rtf12.Focused Then
                    If Rtf12.SelectionLength > 0 Then Rtf12.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 4) Then
                If Rtf13.Focused Then
                    If Rtf13.SelectionLength > 0 Then Rtf13.Cut
                ElseIf Rtf14.Focused Then
                    If Rtf14.SelectionLength > 0 Then Rtf14.Cut
                ElseIf Rtf15.Focused Then
                    If Rtf15.SelectionLength > 0 Then Rtf15.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 5) Then
                If Rtf16.Focused Then
                    If Rtf16.SelectionLength > 0 Then Rtf16.Cut
                ElseIf Rtf17.Focused Then
                    If Rtf17.SelectionLength > 0 Then Rtf17.Cut
                ElseIf Rtf18.Focused Then
                    If Rtf18.SelectionLength > 0 Then Rtf18.Cut
                ElseIf Rtf19.Focused Then
                    If Rtf19.SelectionLength > 0 Then Rtf19.Cut
                ElseIf Rtf20.Focused Then
                    If Rtf20.SelectionLength > 0 Then Rtf20.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 6) Then
                If Rtf21.Focused Then
                    If Rtf21.SelectionLength > 0 Then Rtf21.Cut
                ElseIf Rtf22.Focused Then
                    If Rtf22.SelectionLength > 0 Then Rtf22.Cut
                ElseIf Rtf23.Focused Then
                    If Rtf23.SelectionLength > 0 Then Rtf23.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 7) Then
                If Rtf24.Focused Then
                    If Rtf24.SelectionLength > 0 Then Rtf24.Cut
                ElseIf Rtf25.Focused Then
                    If Rtf25.SelectionLength > 0 Then Rtf25.Cut
                ElseIf Rtf26.Focused Then
                    If Rtf26.SelectionLength > 0 Then Rtf26.Cut
                ElseIf Rtf27.Focused Then
                    If Rtf27.SelectionLength > 0 Then Rtf27.Cut
                ElseIf Rtf28.Focused Then
                    If Rtf28.SelectionLength > 0 Then Rtf28.Cut
                ElseIf Rtf29.Focused Then
                    If Rtf29.SelectionLength > 0 Then Rtf29.Cut
                ElseIf Rtf30.Focused Then
                    If Rtf30.SelectionLength > 0 Then Rtf30.Cut
                ElseIf Rtf31.Focused Then
                    If Rtf31.SelectionLength > 0 Then Rtf31.Cut
                ElseIf Rtf32.Focused Then
                    If Rtf32.SelectionLength > 0 Then Rtf32.Cut
                ElseIf Rtf33.Focused Then
                    If Rtf33.SelectionLength > 0 Then Rtf33.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 8) Then
                If Rtf34.Focused Then
                    If Rtf34.SelectionLength > 0 Then Rtf34.Cut
                ElseIf Rtf35.Focused Then
                    If Rtf35.SelectionLength > 0 Then Rtf35.Cut
                ElseIf Rtf36.Focused Then
                    If Rtf36.SelectionLength > 0 Then Rtf36.Cut
                ElseIf Rtf37.Focused Then
                    If Rtf37.SelectionLength > 0 Then Rtf37.Cut
                ElseIf Rtf38.Focused Then
                    If Rtf38.SelectionLength > 0 Then Rtf38.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 9) Then
                If Rtf39.Focused Then
                    If Rtf39.SelectionLength > 0 Then Rtf39.Cut
                ElseIf Rtf40.Focused Then
                    If Rtf40.SelectionLength > 0 Then Rtf40.Cut
                ElseIf Rtf41.Focused Then
                    If Rtf41.SelectionLength > 0 Then Rtf41.Cut
                ElseIf Rtf42.Focused Then
                    If Rtf42.SelectionLength > 0 Then Rtf42.Cut
                ElseIf Rtf43.Focused Then
                    If Rtf43.SelectionLength > 0 Then Rtf43.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 10) Then
                If Rtf44.Focused Then
                    If Rtf44.SelectionLength > 0 Then Rtf44.Cut
                ElseIf Rtf45.Focused Then
                    If Rtf45.SelectionLength > 0 Then Rtf45.Cut
                ElseIf Rtf46.Focused Then
                    If Rtf46.SelectionLength > 0 Then Rtf46.Cut
                ElseIf Rtf47.Focused Then
                    If Rtf47.SelectionLength > 0 Then Rtf47.Cut
                End If
            ElseIf (tabConc.SelectedIndex = 11) Then
                ' Unlike Redo and Select All, Cut on page 11 acts on Rtf48 only when it has focus.
                If Rtf48.Focused Then
                    If Rtf48.SelectionLength > 0 Then Rtf48.Cut
                End If
            End If
            ' Cleared on every path through the Else branch, including pages where no control
            ' matched and nothing was cut.
            yStopCBOs = False
        End If
    End Sub

#End Region

End Class
