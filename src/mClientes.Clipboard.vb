' Routes the Redo, Select All and Cut commands, each raised by both a toolbar or menu item and a
' context-menu item, to whichever edit control currently has keyboard focus. TextTit and TextTip
' are checked first, before any tab lookup; otherwise tabCliente.SelectedIndex picks the group of
' candidate controls and the Focused property picks the one control inside that group. Indices 0
' to 7 map to fixed runs of Rtf controls plus named text fields, and index 8 maps to rtfDoc alone.
' While a tab-routed command runs, the shared form field yStopCBOs is held True and is set back to
' False at the end of each handler.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

#Region "Windows Forms Buttons"

    ''' <summary>
    ''' Only rich text controls are redone here; plain text fields on the tabs have no branch, so
    ''' Redo does nothing for them. Example: with tab 3 selected and Rtf14 focused, only Rtf14.Redo
    ''' runs; any SelectedIndex outside 0 to 8 matches no branch and only toggles yStopCBOs.
    ''' </summary>
    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        ' The two header fields are excluded outright, and the return comes before yStopCBOs is
        ' touched, so the flag is left unchanged for them.
        If TextTip.Focused Or TextTit.Focused Then Return
        ' Raised for the whole routing block and lowered at the end of the method; code reading
        ' yStopCBOs during the Redo call sees True.
        yStopCBOs = True

        ' Index 8 is the document tab, whose only editable target here is rtfDoc, and it is redone
        ' only when it holds focus.
        If tabCliente.SelectedIndex = 8 Then
            If rtfDoc.Focused Then rtfDoc.Redo()
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' Plain If statements rather than ElseIf are used within each tab; because at most one
            ' control can have focus at a time, at most one Redo call runs per click.
            If Rtf1.Focused Then Rtf1.Redo()
            If Rtf2.Focused Then Rtf2.Redo()
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Tab 1 owns Rtf3 to Rtf8; the later tabs continue the same numbering (tab 2 Rtf9-10,
            ' tab 3 Rtf11-16, tab 4 Rtf17-22, tab 5 Rtf23-29, tab 6 Rtf30-36, tab 7 Rtf37-42).
            If Rtf3.Focused Then Rtf3.Redo()
            If Rtf4.Focused Then Rtf4.Redo()
            If Rtf5.Focused Then Rtf5.Redo()
            If Rtf6.Focused Then Rtf6.Redo()
            If Rtf7.Focused Then Rtf7.Redo()
            If Rtf8.Focused Then Rtf8.Redo()
        ElseIf tabCliente.SelectedIndex = 2 Then
            If Rtf9.Focused Then Rtf9.Redo()
            If Rtf10.Focused Then Rtf10.Redo()
        ElseIf tabCliente.SelectedIndex = 3 Then
            If Rtf11.Focused Then Rtf11.Redo()
            If Rtf12.Focused Then Rtf12.Redo()
            If Rtf13.Focused Then Rtf13.Redo()
            If Rtf14.Focused Then Rtf14.Redo()
            If Rtf15.Focused Then Rtf15.Redo()
            If Rtf16.Focused Then Rtf16.Redo()
        ElseIf tabCliente.SelectedIndex = 4 Then
            If Rtf17.Focused Then Rtf17.Redo()
            If Rtf18.Focused Then Rtf18.Redo()
            If Rtf19.Focused Then Rtf19.Redo()
            If Rtf20.Focused Then Rtf20.Redo()
            If Rtf21.Focused Then Rtf21.Redo()
            If Rtf22.Focused Then Rtf22.Redo()
        ElseIf tabCliente.SelectedIndex = 5 Then
            If Rtf23.Focused Then Rtf23.Redo()
            If Rtf24.Focused Then Rtf24.Redo()
            If Rtf25.Focused Then Rtf25.Redo()
            If Rtf26.Focused Then Rtf26.Redo()
            If Rtf27.Focused Then Rtf27.Redo()
            If Rtf28.Focused Then Rtf28.Redo()
            If Rtf29.Focused Then Rtf29.Redo()
        ElseIf tabCliente.SelectedIndex = 6 Then
            If Rtf30.Focused Then Rtf30.Redo()
            If Rtf31.Focused Then Rtf31.Redo()
            If Rtf32.Focused Then Rtf32.Redo()
            If Rtf33.Focused Then Rtf33.Redo()
            If Rtf34.Focused Then Rtf34.Redo()
            If Rtf35.Focused Then Rtf35.Redo()
            If Rtf36.Focused Then Rtf36.Redo()
        ElseIf tabCliente.SelectedIndex = 7 Then
            If Rtf37.Focused Then Rtf37.Redo()
            If Rtf38.Focused Then Rtf38.Redo()
            If Rtf39.Focused Then Rtf39.Redo()
            If Rtf40.Focused Then Rtf40.Redo()
            If Rtf41.Focused Then Rtf41.Redo()
            If Rtf42.Focused Then Rtf42.Redo()
        End If

        ' Restored unconditionally once the tab branch finishes, whether or not any control
        ' matched.
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Select All covers both plain text fields and rich text controls, walking each tab's controls
    ''' in a fixed ElseIf order so that the first focused one found is the only one selected.
    ''' </summary>
    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        ' The header fields are served before the tab lookup and without raising yStopCBOs, so
        ' selecting in them never changes the flag.
        If TextTip.Focused Then
            TextTip.SelectAll()
        ElseIf TextTit.Focused Then
            TextTit.SelectAll()
        Else
            ' The flag is raised only on this branch, so it brackets just the tab-routed selection
            ' and is lowered again at the end of the same Else block.
            yStopCBOs = True
            ' Unlike Redo and Cut, the document tab selects all of rtfDoc without checking that it
            ' has focus, so the command works even when focus is on a toolbar or menu.
            If tabCliente.SelectedIndex = 8 Then
                rtfDoc.SelectAll()
            ElseIf tabCliente.SelectedIndex = 0 Then
                If t0Descricao.Focused Then
                    t0Descricao.SelectAll()
                ElseIf t0Movel.Focused Then
                    t0Movel.SelectAll()
                ElseIf t0Comercial.Focused Then
                    t0Comercial.SelectAll()
                ElseIf t0Cidade.Focused Then
                    t0Cidade.SelectAll()
                ElseIf t0Pais.Focused Then
                    t0Pais.SelectAll()
                ElseIf t0Morada.Focused Then
                    t0Morada.SelectAll()
                ElseIf t0Mail.Focused Then
                    t0Mail.SelectAll()
                ElseIf t0Site.Focused Then
                    t0Site.SelectAll()
                ElseIf Rtf1.Focused Then
                    Rtf1.SelectAll()
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' The date fields t1DataNasce and t1DataForma have no branch here, so Select All
                ' does nothing while one of them has focus.
                If t1Cargo.Focused Then
                    t1Cargo.SelectAll()
                ElseIf t1Telef.Focused Then
                    t1Telef.SelectAll()
                ElseIf t1Mora.Focused Then
                    t1Mora.SelectAll()
                ElseIf t1Altura.Focused Then
                    t1Altura.SelectAll()
                ElseIf t1Peso.Focused Then
                    t1Peso.SelectAll()
                ElseIf t1LocNasce.Focused Then
                    t1LocNasce.SelectAll()
                ElseIf t1Mail.Focused Then
                    t1Mail.SelectAll()
                ElseIf t1Site.Focused Then
                    t1Site.SelectAll()
                ElseIf Rtf3.Focused Then
                    Rtf3.SelectAll()
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectAll()
                ElseIf Rtf5.Focused Then
                    Rtf5.SelectAll()
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectAll()
                ElseIf Rtf7.Focused Then
                    Rtf7.SelectAll()
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectAll()
                ElseIf t1EstadoCivil.Focused Then
                    t1EstadoCivil.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' t2NasceMulher, which Cut handles on this tab, has no Select All branch.
                If t2NomeMulher.Focused Then
                    t2NomeMulher.SelectAll()
                ElseIf t2NivelMulher.Focused Then
                    t2NivelMulher.SelectAll()
                ElseIf Rtf9.Focused Then
                    Rtf9.SelectAll()
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 3 Then
                If t3EmpresaNome.Focused Then
                    t3EmpresaNome.SelectAll()
                ElseIf t3EmpresaMorada.Focused Then
                    t3EmpresaMorada.SelectAll()
                ElseIf t3LastEmpresaNome.Focused Then
                    t3LastEmpresaNome.SelectAll()
                ElseIf t3LastEmpresaMorada.Focused Then
                    t3LastEmpresaMorada.SelectAll()
                ElseIf t3Mentores.Focused Then
                    t3Mentores.SelectAll()
                ElseIf Rtf11.Focused Then
                    Rtf11.SelectAll()
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectAll()
                ElseIf Rtf13.Focused Then
                    Rtf13.SelectAll()
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectAll()
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectAll()
                ElseIf Rtf16.Focused Then
                    Rtf16.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tabs 4, 5 and 6 contain only rich text controls in this routing, so their
                ' branches test nothing else.
                If Rtf17.Focused Then
                    Rtf17.SelectAll()
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectAll()
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectAll()
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectAll()
                ElseIf Rtf21.Focused Then
                    Rtf21.SelectAll()
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 5 Then
                If Rtf23.Focused Then
                    Rtf23.SelectAll()
                ElseIf Rtf24.Focused Then
                    Rtf24.SelectAll()
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectAll()
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectAll()
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectAll()
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectAll()
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 6 Then
                If Rtf30.Focused Then
                    Rtf30.SelectAll()
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectAll()
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectAll()
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectAll()
                ElseIf Rtf34.Focused Then
                    Rtf34.SelectAll()
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectAll()
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectAll()
                End If
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' Tab 7 checks its four named text fields before its Rtf controls.
                If t7capitalSocial.Focused Then
                    t7capitalSocial.SelectAll()
                ElseIf t7AreaAtividade.Focused Then
                    t7AreaAtividade.SelectAll()
                ElseIf t7numEmpregados.Focused Then
                    t7numEmpregados.SelectAll()
                ElseIf t7CAE.Focused Then
                    t7CAE.SelectAll()
                ElseIf Rtf37.Focused Then
                    Rtf37.SelectAll()
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectAll()
                ElseIf Rtf39.Focused Then
                    Rtf39.SelectAll()
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectAll()
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectAll()
                ElseIf Rtf42.Focused Then
                    Rtf42.SelectAll()
                End If
            End If
            ' Lowered inside the Else block, matching where it was raised, so header-field paths
            ' never alter it.
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Cut is attempted only when the focused control has a non-empty selection; with nothing
    ''' selected, Cut is not called and the clipboard keeps whatever it already held. Three date
    ''' fields are handled through tmpTextBox instead of being cut directly.
    ''' </summary>
    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        ' The two header fields return differently: TextTit returns only after a successful cut,
        ' so with an empty selection it falls through to the tab routing, raising and lowering
        ' yStopCBOs without cutting anything.
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then
                TextTit.Cut()
                Return
            End If
        ElseIf TextTip.Focused Then
            ' TextTip always returns here, with or without a selection, so it never reaches the
            ' tab routing or the flag.
            If TextTip.SelectionLength > 0 Then TextTip.Cut()
            Return
        End If
        ' Reached for every case except a TextTip focus or a TextTit cut, and lowered again after
        ' the routing block.
        yStopCBOs = True

        ' As in Redo, rtfDoc is cut only when it holds focus on the document tab.
        If tabCliente.SelectedIndex = 8 Then
            If rtfDoc.Focused Then
                If rtfDoc.SelectionLength > 0 Then rtfDoc.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 0 Then
            If t0Descricao.Focused Then
                If t0Descricao.SelectionLength > 0 Then t0Descricao.Cut()
            ElseIf t0Movel.Focused Then
                If t0Movel.SelectionLength > 0 Then t0Movel.Cut()
            ElseIf t0Comercial.Focused Then
                If t0Comercial.SelectionLength > 0 Then t0Comercial.Cut()
            ElseIf t0Cidade.Focused Then
                If t0Cidade.SelectionLength > 0 Then t0Cidade.Cut()
            ElseIf t0Pais.Focused Then
                If t0Pais.SelectionLength > 0 Then t0Pais.Cut()
            ElseIf t0Morada.Focused Then
                If t0Morada.SelectionLength > 0 Then t0Morada.Cut()
            ElseIf t0Mail.Focused Then
                If t0Mail.SelectionLength > 0 Then t0Mail.Cut()
            ElseIf t0Site.Focused Then
                If t0Site.SelectionLength > 0 Then t0Site.Cut()
            ElseIf Rtf1.Focused Then
                If Rtf1.SelectionLength > 0 Then Rtf1.Cut()
            ElseIf Rtf2.Focused Then
                If Rtf2.SelectionLength > 0 Then Rtf2.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 1 Then
            If t1Cargo.Focused Then
                If t1Cargo.SelectionLength > 0 Then t1Cargo.Cut()
            ElseIf t1DataNasce.Focused Then
                ' The date field is not cut in place: its full Text is copied into tmpTextBox,
                ' which is then selected and cut, placing the whole value on the clipboard. The
                ' source field's own Text is not modified by this code, and any partial selection
                ' in it is ignored.
                tmpTextBox.Text = t1DataNasce.Text
                tmpTextBox.SelectAll()
                ' The length test makes an empty date text a no-op, so the clipboard is not
                ' overwritten with an empty string. Example: Text "12-03" gives SelectionLength 5
                ' after SelectAll, the cut runs, and tmpTextBox is left empty.
                If tmpTextBox.SelectionLength > 0 Then tmpTextBox.Cut()
            ElseIf t1DataForma.Focused Then
                tmpTextBox.Text = t1DataForma.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then tmpTextBox.Cut()
            ElseIf t1Telef.Focused Then
                If t1Telef.SelectionLength > 0 Then t1Telef.Cut()
            ElseIf t1Mora.Focused Then
                If t1Mora.SelectionLength > 0 Then t1Mora.Cut()
            ElseIf t1Altura.Focused Then
                If t1Altura.SelectionLength > 0 Then t1Altura.Cut()
            ElseIf t1Peso.Focused Then
                If t1Peso.SelectionLength > 0 Then t1Peso.Cut()
            ElseIf t1LocNasce.Focused Then
                If t1LocNasce.SelectionLength > 0 Then t1LocNasce.Cut()
            ElseIf t1Mail.Focused Then
                If t1Mail.SelectionLength > 0 Then t1Mail.Cut()
            ElseIf t1Site.Focused Then
                If t1Site.SelectionLength > 0 Then t1Site.Cut()
            ElseIf Rtf3.Focused Then
                If Rtf3.SelectionLength > 0 Then Rtf3.Cut()
            ElseIf Rtf4.Focused Then
                If Rtf4.SelectionLength > 0 Then Rtf4.Cut()
            ElseIf Rtf5.Focused Then
                If Rtf5.SelectionLength > 0 Then Rtf5.Cut()
            ElseIf Rtf6.Focused Then
                If Rtf6.SelectionLength > 0 Then Rtf6.Cut()
            ElseIf Rtf7.Focused Then
                If Rtf7.SelectionLength > 0 Then Rtf7.Cut()
            ElseIf Rtf8.Focused Then
                If Rtf8.SelectionLength > 0 Then Rtf8.Cut()
            ElseIf t1EstadoCivil.Focused Then
                If t1EstadoCivil.SelectionLength > 0 Then t1EstadoCivil.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 2 Then
            ' Same whole-value copy through tmpTextBox as for the two date fields on tab 1, so
            ' tmpTextBox is shared by all three and only holds a value for the length of one cut.
            If t2NasceMulher.Focused Then
                tmpTextBox.Text = t2NasceMulher.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then tmpTextBox.Cut()
            ElseIf t2NomeMulher.Focused Then
                If t2NomeMulher.SelectionLength > 0 Then t2NomeMulher.Cut()
            ElseIf t2NivelMulher.Focused Then
                If t2NivelMulher.SelectionLength > 0 Then t2NivelMulher.Cut()
            ElseIf Rtf9.Focused Then
                If Rtf9.SelectionLength > 0 Then Rtf9.Cut()
            ElseIf Rtf10.Focused Then
                If Rtf10.SelectionLength > 0 Then Rtf10.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 3 Then
            If t3EmpresaNome.Focused Then
                If t3EmpresaNome.SelectionLength > 0 Then t3EmpresaNome.Cut()
            ElseIf t3EmpresaMorada.Focused Then
                If t3EmpresaMorada.SelectionLength > 0 Then t3EmpresaMorada.Cut()
            ElseIf t3LastEmpresaNome.Focused Then
                If t3LastEmpresaNome.SelectionLength > 0 Then t3LastEmpresaNome.Cut()
            ElseIf t3LastEmpresaMorada.Focused Then
                If t3LastEmpresaMorada.SelectionLength > 0 Then t3LastEmpresaMorada.Cut()
            ElseIf t3Mentores.Focused Then
                If t3Mentores.SelectionLength > 0 Then t3Mentores.Cut()
            ElseIf Rtf11.Focused Then
                If Rtf11.SelectionLength > 0 Then Rtf11.Cut()
            ElseIf Rtf12.Focused Then
                If Rtf12.SelectionLength > 0 Then Rtf12.Cut()
            ElseIf Rtf13.Focused Then
                If Rtf13.SelectionLength > 0 Then Rtf13.Cut()
            ElseIf Rtf14.Focused Then
                If Rtf14.SelectionLength > 0 Then Rtf14.Cut()
            ElseIf Rtf15.Focused Then
                If Rtf15.SelectionLength > 0 Then Rtf15.Cut()
            ElseIf Rtf16.Focused Then
                If Rtf16.SelectionLength > 0 Then Rtf16.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 4 Then
            ' Tabs 4 to 6 route Cut only to rich text controls, mirroring Select All.
            If Rtf17.Focused Then
                If Rtf17.SelectionLength > 0 Then Rtf17.Cut()
            ElseIf Rtf18.Focused Then
                If Rtf18.SelectionLength > 0 Then Rtf18.Cut()
            ElseIf Rtf19.Focused Then
                If Rtf19.SelectionLength > 0 Then Rtf19.Cut()
            ElseIf Rtf20.Focused Then
                If Rtf20.SelectionLength > 0 Then Rtf20.Cut()
            ElseIf Rtf21.Focused Then
                If Rtf21.SelectionLength > 0 Then Rtf21.Cut()
            ElseIf Rtf22.Focused Then
                If Rtf22.SelectionLength > 0 Then Rtf22.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 5 Then
            If Rtf23.Focused Then
                If Rtf23.SelectionLength > 0 Then Rtf23.Cut()
            ElseIf Rtf24.Focused Then
                If Rtf24.SelectionLength > 0 Then Rtf24.Cut()
            ElseIf Rtf25.Focused Then
                If Rtf25.SelectionLength > 0 Then Rtf25.Cut()
            ElseIf Rtf26.Focused Then
                If Rtf26.SelectionLength > 0 Then Rtf26.Cut()
            ElseIf Rtf27.Focused Then
                If Rtf27.SelectionLength > 0 Then Rtf27.Cut()
            ElseIf Rtf28.Focused Then
                If Rtf28.SelectionLength > 0 Then Rtf28.Cut()
            ElseIf Rtf29.Focused Then
                If Rtf29.SelectionLength > 0 Then Rtf29.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 6 Then
            If Rtf30.Focused Then
                If Rtf30.SelectionLength > 0 Then Rtf30.Cut()
            ElseIf Rtf31.Focused Then
                If Rtf31.SelectionLength > 0 Then Rtf31.Cut()
            ElseIf Rtf32.Focused Then
                If Rtf32.SelectionLength > 0 Then Rtf32.Cut()
            ElseIf Rtf33.Focused Then
                If Rtf33.SelectionLength > 0 Then Rtf33.Cut()
            ElseIf Rtf34.Focused Then
                If Rtf34.SelectionLength > 0 Then Rtf34.Cut()
            ElseIf Rtf35.Focused Then
                If Rtf35.SelectionLength > 0 Then Rtf35.Cut()
            ElseIf Rtf36.Focused Then
                If Rtf36.SelectionLength > 0 Then Rtf36.Cut()
            End If
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Tab 7's named fields are tested before Rtf37 to Rtf42; with a single focused control
            ' the order only sets which test matches first.
            If t7capitalSocial.Focused Then
                If t7capitalSocial.SelectionLength > 0 Then t7capitalSocial.Cut()
            ElseIf t7AreaAtividade.Focused Then
                If t7AreaAtividade.SelectionLength > 0 Then t7AreaAtividade.Cut()
            ElseIf t7numEmpregados.Focused Then
                If t7numEmpregados.SelectionLength > 0 Then t7numEmpregados.Cut()
            ElseIf t7CAE.Focused Then
                If t7CAE.SelectionLength > 0 Then t7CAE.Cut()
            ElseIf Rtf37.Focused Then
                If Rtf37.SelectionLength > 0 Then Rtf37.Cut()
            ElseIf Rtf38.Focused Then
                If Rtf38.SelectionLength > 0 Then Rtf38.Cut()
            ElseIf Rtf39.Focused Then
                If Rtf39.SelectionLength > 0 Then Rtf39.Cut()
            ElseIf Rtf40.Focused Then
                If Rtf40.SelectionLength > 0 Then Rtf40.Cut()
            ElseIf Rtf41.Focused Then
                If Rtf41.SelectionLength > 0 Then Rtf41.Cut()
            ElseIf Rtf42.Focused Then
                If Rtf42.SelectionLength > 0 Then Rtf42.Cut()
            End If
        End If
        ' Restored after routing for every path that raised it, including a fall-through from
        ' TextTit with no selection.
        yStopCBOs = False
    End Sub

#End Region

End Class
