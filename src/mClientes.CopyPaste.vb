Imports DalvoVex.eModule

Partial Public Class mClientes
    Inherits Form

    ''' <summary>
    ''' Copies the selection of whichever field has focus. Nothing is copied when the selection
    ''' is empty, because every branch first checks SelectionLength &gt; 0.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        'LOGO MARCA:
        If TextTit.Focused Then
            ' The logo fields are tested before any tab index, so they answer the command
            ' whichever tab is open.
            If TextTit.SelectionLength > 0 Then copyText(TextTit)
        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then copyText(TextTip)
            'DOCUMENTOS:
        ElseIf tabCliente.SelectedIndex = 8 Then
            ' Tab 8 is tested ahead of tab 0. Its only copy source is rtfDoc; any other field
            ' focused there copies nothing.
            If rtfDoc.Focused Then
                ' Rich text boxes go through copyRTF and plain text boxes through copyText.
                ' Swapping a field between the two kinds means changing its helper in this
                ' method.
                If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)
            End If
            ' This Exit Sub, like those closing tabs 0 to 6, leaves before the final End If. A
            ' statement added after that End If would run only for the logo fields, tab 7 and
            ' indices that match no branch. It would not run for tabs 0 to 6 or 8.
            Exit Sub
            '-------------------------
            '0: IDENTIFICAÇÃO COMERCIAL:
        ElseIf tabCliente.SelectedIndex = 0 Then
            ' At most one control holds focus at a time, so the order of these ElseIf tests
            ' does not change which field is copied.
            If t0Descricao.Focused Then
                ' Each plain field is passed to copyText only when its own selection is non-empty.
                ' A bare caret gives SelectionLength 0, so copyText is not called at all.
                If t0Descricao.SelectionLength > 0 Then copyText(t0Descricao)
            ElseIf t0Movel.Focused Then
                If t0Movel.SelectionLength > 0 Then copyText(t0Movel)
            ElseIf t0Comercial.Focused Then
                If t0Comercial.SelectionLength > 0 Then copyText(t0Comercial)
            ElseIf t0Cidade.Focused Then
                If t0Cidade.SelectionLength > 0 Then copyText(t0Cidade)
            ElseIf t0Pais.Focused Then
                If t0Pais.SelectionLength > 0 Then copyText(t0Pais)
            ElseIf t0Morada.Focused Then
                If t0Morada.SelectionLength > 0 Then copyText(t0Morada)
            ElseIf t0Mail.Focused Then
                If t0Mail.SelectionLength > 0 Then copyText(t0Mail)
            ElseIf t0Site.Focused Then
                If t0Site.SelectionLength > 0 Then copyText(t0Site)
            ElseIf Rtf1.Focused Then
                ' Rtf1 and Rtf2 are the only rich boxes in the tab 0 chain. The paste handler
                ' lists the same ten controls for tab 0, so copy and paste cover the same set
                ' here.
                If Rtf1.SelectionLength > 0 Then copyRTF(Rtf1)
            ElseIf Rtf2.Focused Then
                If Rtf2.SelectionLength > 0 Then copyRTF(Rtf2)
            End If
            Exit Sub
            '1: IDENTIFICAÇÃO PESSOAL:
        ElseIf tabCliente.SelectedIndex = 1 Then
            ' Tab 1 has four kinds of branch: plain fields, two fields copied through tmpTextBox,
            ' the rich boxes Rtf3 to Rtf8, and t1EstadoCivil, which comes last and still uses
            ' copyText.
            If t1Cargo.Focused Then
                If t1Cargo.SelectionLength > 0 Then copyText(t1Cargo)
            ElseIf t1DataNasce.Focused Then
                ' The date field's own selection is ignored. Its whole Text is written into the
                ' shared tmpTextBox, replacing what that box held, and then selected in full so
                ' copyText takes all of it.
                tmpTextBox.Text = t1DataNasce.Text
                tmpTextBox.SelectAll()
                ' After SelectAll the selection length equals the text length, so this test fails
                ' only on empty text. A 10-character text gives SelectionLength 10 and all 10
                ' characters reach copyText. An empty text gives 0 and nothing is copied.
                If tmpTextBox.SelectionLength > 0 Then copyText(tmpTextBox)
            ElseIf t1DataForma.Focused Then
                ' t1DataForma takes the same route as t1DataNasce. tmpTextBox is overwritten
                ' again, so it keeps the text of whichever date field was copied last.
                tmpTextBox.Text = t1DataForma.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then copyText(tmpTextBox)
            ElseIf t1Telef.Focused Then
                If t1Telef.SelectionLength > 0 Then copyText(t1Telef)
            ElseIf t1Mora.Focused Then
                If t1Mora.SelectionLength > 0 Then copyText(t1Mora)
            ElseIf t1Altura.Focused Then
                If t1Altura.SelectionLength > 0 Then copyText(t1Altura)
            ElseIf t1Peso.Focused Then
                If t1Peso.SelectionLength > 0 Then copyText(t1Peso)
            ElseIf t1LocNasce.Focused Then
                If t1LocNasce.SelectionLength > 0 Then copyText(t1LocNasce)
            ElseIf t1Mail.Focused Then
                If t1Mail.SelectionLength > 0 Then copyText(t1Mail)
            ElseIf t1Site.Focused Then
                If t1Site.SelectionLength > 0 Then copyText(t1Site)
            ElseIf Rtf3.Focused Then
                ' Rtf3 to Rtf8 are the six rich boxes of tab 1. The paste and colour handlers list
                ' the same six for this tab, so a box added here needs a branch in all three.
                If Rtf3.SelectionLength > 0 Then copyRTF(Rtf3)
            ElseIf Rtf4.Focused Then
                If Rtf4.SelectionLength > 0 Then copyRTF(Rtf4)
            ElseIf Rtf5.Focused Then
                If Rtf5.SelectionLength > 0 Then copyRTF(Rtf5)
            ElseIf Rtf6.Focused Then
                If Rtf6.SelectionLength > 0 Then copyRTF(Rtf6)
            ElseIf Rtf7.Focused Then
                If Rtf7.SelectionLength > 0 Then copyRTF(Rtf7)
            ElseIf Rtf8.Focused Then
                If Rtf8.SelectionLength > 0 Then copyRTF(Rtf8)
            ElseIf t1EstadoCivil.Focused Then
                ' t1EstadoCivil sits after the rich boxes but is handled as a plain field through
                ' copyText. The paste chain for tab 1 also lists it last.
                If t1EstadoCivil.SelectionLength > 0 Then copyText(t1EstadoCivil)
            End If
            Exit Sub
        ElseIf tabCliente.SelectedIndex = 2 Then
            If t2NasceMulher.Focused Then
                ' t2NasceMulher is the only tmpTextBox route on tab 2. As with the tab 1 dates,
                ' its full Text is copied whatever part of it was selected, and tmpTextBox is
                ' overwritten.
                tmpTextBox.Text = t2NasceMulher.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then copyText(tmpTextBox)
            ElseIf t2NomeMulher.Focused Then
                ' The rest of tab 2 copies straight from the focused control: two plain fields
                ' through copyText, and Rtf9 and Rtf10 through copyRTF.
                If t2NomeMulher.SelectionLength > 0 Then copyText(t2NomeMulher)
            ElseIf t2NivelMulher.Focused Then
                If t2NivelMulher.SelectionLength > 0 Then copyText(t2NivelMulher)
            ElseIf Rtf9.Focused Then
                If Rtf9.SelectionLength > 0 Then copyRTF(Rtf9)
            ElseIf Rtf10.Focused Then
                If Rtf10.SelectionLength > 0 Then copyRTF(Rtf10)
            End If
            Exit Sub
        ElseIf tabCliente.SelectedIndex = 3 Then
            ' Tab 3 lists five plain fields and the rich boxes Rtf11 to Rtf16, eleven controls in
            ' all. The paste handler covers exactly the same eleven.
            If t3EmpresaNome.Focused Then
                If t3EmpresaNome.SelectionLength > 0 Then copyText(t3EmpresaNome)
            ElseIf t3EmpresaMorada.Focused Then
                If t3EmpresaMorada.SelectionLength > 0 Then copyText(t3EmpresaMorada)
            ElseIf t3LastEmpresaNome.Focused Then
                If t3LastEmpresaNome.SelectionLength > 0 Then copyText(t3LastEmpresaNome)
            ElseIf t3LastEmpresaMorada.Focused Then
                If t3LastEmpresaMorada.SelectionLength > 0 Then copyText(t3LastEmpresaMorada)
            ElseIf t3Mentores.Focused Then
                If t3Mentores.SelectionLength > 0 Then copyText(t3Mentores)
            ElseIf Rtf11.Focused Then
                If Rtf11.SelectionLength > 0 Then copyRTF(Rtf11)
            ElseIf Rtf12.Focused Then
                If Rtf12.SelectionLength > 0 Then copyRTF(Rtf12)
            ElseIf Rtf13.Focused Then
                If Rtf13.SelectionLength > 0 Then copyRTF(Rtf13)
            ElseIf Rtf14.Focused Then
                If Rtf14.SelectionLength > 0 Then copyRTF(Rtf14)
            ElseIf Rtf15.Focused Then
                If Rtf15.SelectionLength > 0 Then copyRTF(Rtf15)
            ElseIf Rtf16.Focused Then
                If Rtf16.SelectionLength > 0 Then copyRTF(Rtf16)
            End If
            Exit Sub
        ElseIf tabCliente.SelectedIndex = 4 Then
            If Rtf17.Focused Then
                ' Every tab 4 branch passes its own control to copyRTF. A seventh box here would
                ' need a new ElseIf in this handler, in the paste handler and in the colour
                ' handler.
                If Rtf17.SelectionLength > 0 Then copyRTF(Rtf17)
            ElseIf Rtf18.Focused Then
                If Rtf18.SelectionLength > 0 Then copyRTF(Rtf18)
            ElseIf Rtf19.Focused Then
                If Rtf19.SelectionLength > 0 Then copyRTF(Rtf19)
            ElseIf Rtf20.Focused Then
                If Rtf20.SelectionLength > 0 Then copyRTF(Rtf20)
            ElseIf Rtf21.Focused Then
                If Rtf21.SelectionLength > 0 Then copyRTF(Rtf21)
            ElseIf Rtf22.Focused Then
                If Rtf22.SelectionLength > 0 Then copyRTF(Rtf22)
            End If
            Exit Sub
        ElseIf tabCliente.SelectedIndex = 5 Then
            ' The tab 5 chain lists only Rtf23 to Rtf29. With any other control focused while tab
            ' 5 is open, no branch matches and nothing is copied.
            If Rtf23.Focused Then
                If Rtf23.SelectionLength > 0 Then copyRTF(Rtf23)
            ElseIf Rtf24.Focused Then
                If Rtf24.SelectionLength > 0 Then copyRTF(Rtf24)
            ElseIf Rtf25.Focused Then
                If Rtf25.SelectionLength > 0 Then copyRTF(Rtf25)
            ElseIf Rtf26.Focused Then
                If Rtf26.SelectionLength > 0 Then copyRTF(Rtf26)
            ElseIf Rtf27.Focused Then
                If Rtf27.SelectionLength > 0 Then copyRTF(Rtf27)
            ElseIf Rtf28.Focused Then
                If Rtf28.SelectionLength > 0 Then copyRTF(Rtf28)
            ElseIf Rtf29.Focused Then
                If Rtf29.SelectionLength > 0 Then copyRTF(Rtf29)
            End If
            Exit Sub
            '6: LINHA DO TEMPO:
        ElseIf tabCliente.SelectedIndex = 6 Then
            If Rtf30.Focused Then
                ' Tab 6 follows the same pattern with Rtf30 to Rtf36: seven branches, each guarded
                ' by its own selection length.
                If Rtf30.SelectionLength > 0 Then copyRTF(Rtf30)
            ElseIf Rtf31.Focused Then
                If Rtf31.SelectionLength > 0 Then copyRTF(Rtf31)
            ElseIf Rtf32.Focused Then
                If Rtf32.SelectionLength > 0 Then copyRTF(Rtf32)
            ElseIf Rtf33.Focused Then
                If Rtf33.SelectionLength > 0 Then copyRTF(Rtf33)
            ElseIf Rtf34.Focused Then
                If Rtf34.SelectionLength > 0 Then copyRTF(Rtf34)
            ElseIf Rtf35.Focused Then
                If Rtf35.SelectionLength > 0 Then copyRTF(Rtf35)
            ElseIf Rtf36.Focused Then
                If Rtf36.SelectionLength > 0 Then copyRTF(Rtf36)
            End If
            Exit Sub
            '7: IDENTIFICAÇÃO EMPRESARIAL:
        ElseIf tabCliente.SelectedIndex = 7 Then
            ' Tab 7 is the last branch. Any SelectedIndex outside 0 to 8 falls through and
            ' copies nothing.
            If t7capitalSocial.Focused Then
                ' This branch ends without an Exit Sub. Control runs on to the closing End If and
                ' End Sub, which for now has the same effect as the Exit Sub on the other tabs.
                If t7capitalSocial.SelectionLength > 0 Then copyText(t7capitalSocial)
            ElseIf t7DataAtividade.Focused Then
                ' t7DataAtividade uses the same tmpTextBox route as the date fields on tabs 1 and
                ' 2. It copies its full Text and leaves that text in tmpTextBox afterwards.
                tmpTextBox.Text = t7DataAtividade.Text
                tmpTextBox.SelectAll()
                If tmpTextBox.SelectionLength > 0 Then copyText(tmpTextBox)
            ElseIf t7AreaAtividade.Focused Then
                If t7AreaAtividade.SelectionLength > 0 Then copyText(t7AreaAtividade)
            ElseIf t7numEmpregados.Focused Then
                If t7numEmpregados.SelectionLength > 0 Then copyText(t7numEmpregados)
            ElseIf t7CAE.Focused Then
                If t7CAE.SelectionLength > 0 Then copyText(t7CAE)
            ElseIf Rtf37.Focused Then
                ' Rtf37 to Rtf42 end the list of rich boxes. Together with rtfDoc and Rtf1 to
                ' Rtf36, they are every control this method hands to copyRTF.
                If Rtf37.SelectionLength > 0 Then copyRTF(Rtf37)
            ElseIf Rtf38.Focused Then
                If Rtf38.SelectionLength > 0 Then copyRTF(Rtf38)
            ElseIf Rtf39.Focused Then
                If Rtf39.SelectionLength > 0 Then copyRTF(Rtf39)
            ElseIf Rtf40.Focused Then
                If Rtf40.SelectionLength > 0 Then copyRTF(Rtf40)
            ElseIf Rtf41.Focused Then
                If Rtf41.SelectionLength > 0 Then copyRTF(Rtf41)
            ElseIf Rtf42.Focused Then
                If Rtf42.SelectionLength > 0 Then copyRTF(Rtf42)
            End If
        End If
        '-------------------------
    End Sub

    ''' <summary>
    ''' Pastes into the focused field with no selection test. The standard Paste replaces any
    ''' selected text or inserts at the caret.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        'LOGO MARCA:
        If TextTip.Focused Then
            ' The logo fields paste without raising yStopCBOs. Only the per-tab fields below
            ' are wrapped by the flag.
            TextTip.Paste()
        ElseIf TextTit.Focused Then
            ' When either logo field pastes, the Else is skipped entirely. yStopCBOs is neither
            ' raised nor lowered and keeps whatever value it had before the click.
            TextTit.Paste()
        Else
            ' yStopCBOs stays True for the whole per-tab paste and is set back to False at the
            ' end of this block.
            yStopCBOs = True
            'DOCUMENTOS 8:
            If tabCliente.SelectedIndex = 8 Then
                ' On tab 8 only rtfDoc can take a paste. With another control focused, the flag is
                ' still raised and then lowered around no paste at all.
                If rtfDoc.Focused Then
                    ' Paste is called on the control itself, so rich and plain boxes each use
                    ' their own method. Unlike copy, there is no separate helper for each kind of
                    ' box.
                    rtfDoc.Paste()
                End If
                '-------------------------
                '0: IDENTIFICAÇÃO COMERCIAL:
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' None of these calls is inside a Try. If a Paste throws, the reset to False at
                ' the end of the Else is not reached and yStopCBOs stays True.
                If t0Descricao.Focused Then
                    t0Descricao.Paste()
                ElseIf t0Movel.Focused Then
                    t0Movel.Paste()
                ElseIf t0Comercial.Focused Then
                    t0Comercial.Paste()
                ElseIf t0Cidade.Focused Then
                    t0Cidade.Paste()
                ElseIf t0Pais.Focused Then
                    t0Pais.Paste()
                ElseIf t0Morada.Focused Then
                    t0Morada.Paste()
                ElseIf t0Mail.Focused Then
                    t0Mail.Paste()
                ElseIf t0Site.Focused Then
                    t0Site.Paste()
                ElseIf Rtf1.Focused Then
                    Rtf1.Paste()
                ElseIf Rtf2.Focused Then
                    Rtf2.Paste()
                End If
                '1: IDENTIFICAÇÃO PESSOAL:
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' No paste branch exists for t1DataNasce or t1DataForma, so the paste command
                ' does nothing while either of them has focus.
                If t1Cargo.Focused Then
                    ' The tab 1 paste list is the copy list without the two date fields, in the
                    ' same order: plain fields, then Rtf3 to Rtf8, then t1EstadoCivil.
                    t1Cargo.Paste()
                ElseIf t1Telef.Focused Then
                    t1Telef.Paste()
                ElseIf t1Mora.Focused Then
                    t1Mora.Paste()
                ElseIf t1Altura.Focused Then
                    t1Altura.Paste()
                ElseIf t1Peso.Focused Then
                    t1Peso.Paste()
                ElseIf t1LocNasce.Focused Then
                    t1LocNasce.Paste()
                ElseIf t1Mail.Focused Then
                    t1Mail.Paste()
                ElseIf t1Site.Focused Then
                    t1Site.Paste()
                ElseIf Rtf3.Focused Then
                    Rtf3.Paste()
                ElseIf Rtf4.Focused Then
                    Rtf4.Paste()
                ElseIf Rtf5.Focused Then
                    Rtf5.Paste()
                ElseIf Rtf6.Focused Then
                    Rtf6.Paste()
                ElseIf Rtf7.Focused Then
                    Rtf7.Paste()
                ElseIf Rtf8.Focused Then
                    Rtf8.Paste()
                ElseIf t1EstadoCivil.Focused Then
                    t1EstadoCivil.Paste()
                End If
            ElseIf tabCliente.SelectedIndex = 2 Then
                ' t2NasceMulher has no paste branch, so pasting does nothing while it has
                ' focus.
                If t2NomeMulher.Focused Then
                    ' Tab 2 pastes into four controls: the two plain name and level fields plus
                    ' Rtf9 and Rtf10. These are the same four its copy branch reaches directly.
                    t2NomeMulher.Paste()
                ElseIf t2NivelMulher.Focused Then
                    t2NivelMulher.Paste()
                ElseIf Rtf9.Focused Then
                    Rtf9.Paste()
                ElseIf Rtf10.Focused Then
                    Rtf10.Paste()
                End If
                '3: IDENTIFICAÇÃO ACADEMICA:
            ElseIf tabCliente.SelectedIndex = 3 Then
                ' Tab 3 pastes into the same eleven controls its copy branch covers, in the same
                ' order.
                If t3EmpresaNome.Focused Then
                    t3EmpresaNome.Paste()
                ElseIf t3EmpresaMorada.Focused Then
                    t3EmpresaMorada.Paste()
                ElseIf t3LastEmpresaNome.Focused Then
                    t3LastEmpresaNome.Paste()
                ElseIf t3LastEmpresaMorada.Focused Then
                    t3LastEmpresaMorada.Paste()
                ElseIf t3Mentores.Focused Then
                    t3Mentores.Paste()
                ElseIf Rtf11.Focused Then
                    Rtf11.Paste()
                ElseIf Rtf12.Focused Then
                    Rtf12.Paste()
                ElseIf Rtf13.Focused Then
                    Rtf13.Paste()
                ElseIf Rtf14.Focused Then
                    Rtf14.Paste()
                ElseIf Rtf15.Focused Then
                    Rtf15.Paste()
                ElseIf Rtf16.Focused Then
                    Rtf16.Paste()
                End If
                '4: EXPERIENCIAS:
            ElseIf tabCliente.SelectedIndex = 4 Then
                If Rtf17.Focused Then
                    ' Tab 4 takes pastes only in Rtf17 to Rtf22. If no listed box has focus, the
                    ' chain ends with nothing pasted and the flag is still reset below.
                    Rtf17.Paste()
                ElseIf Rtf18.Focused Then
                    Rtf18.Paste()
                ElseIf Rtf19.Focused Then
                    Rtf19.Paste()
                ElseIf Rtf20.Focused Then
                    Rtf20.Paste()
                ElseIf Rtf21.Focused Then
                    Rtf21.Paste()
                ElseIf Rtf22.Focused Then
                    Rtf22.Paste()
                End If
                '5: NECESSIDADES:
            ElseIf tabCliente.SelectedIndex = 5 Then
                If Rtf23.Focused Then
                    ' Tab 5 mirrors its copy branch with Rtf23 to Rtf29. Seven branches, no plain
                    ' fields.
                    Rtf23.Paste()
                ElseIf Rtf24.Focused Then
                    Rtf24.Paste()
                ElseIf Rtf25.Focused Then
                    Rtf25.Paste()
                ElseIf Rtf26.Focused Then
                    Rtf26.Paste()
                ElseIf Rtf27.Focused Then
                    Rtf27.Paste()
                ElseIf Rtf28.Focused Then
                    Rtf28.Paste()
                ElseIf Rtf29.Focused Then
                    Rtf29.Paste()
                End If
                '6: LINHA DO TEMPO:
            ElseIf tabCliente.SelectedIndex = 6 Then
                If Rtf30.Focused Then
                    ' Tab 6 mirrors its copy branch with Rtf30 to Rtf36.
                    Rtf30.Paste()
                ElseIf Rtf31.Focused Then
                    Rtf31.Paste()
                ElseIf Rtf32.Focused Then
                    Rtf32.Paste()
                ElseIf Rtf33.Focused Then
                    Rtf33.Paste()
                ElseIf Rtf34.Focused Then
                    Rtf34.Paste()
                ElseIf Rtf35.Focused Then
                    Rtf35.Paste()
                ElseIf Rtf36.Focused Then
                    Rtf36.Paste()
                End If
                '7: IDENTIFICAÇÃO EMPRESARIAL:
            ElseIf tabCliente.SelectedIndex = 7 Then
                ' t7DataAtividade has no paste branch, so pasting does nothing while it has
                ' focus.
                If t7capitalSocial.Focused Then
                    ' Tab 7 paste covers the copy list without t7DataAtividade: four plain fields,
                    ' then Rtf37 to Rtf42.
                    t7capitalSocial.Paste()
                ElseIf t7AreaAtividade.Focused Then
                    t7AreaAtividade.Paste()
                ElseIf t7numEmpregados.Focused Then
                    t7numEmpregados.Paste()
                ElseIf t7CAE.Focused Then
                    t7CAE.Paste()
                ElseIf Rtf37.Focused Then
                    Rtf37.Paste()
                ElseIf Rtf38.Focused Then
                    Rtf38.Paste()
                ElseIf Rtf39.Focused Then
                    Rtf39.Paste()
                ElseIf Rtf40.Focused Then
                    Rtf40.Paste()
                ElseIf Rtf41.Focused Then
                    Rtf41.Paste()
                ElseIf Rtf42.Focused Then
                    Rtf42.Paste()
                End If
            End If
            ' Runs only when the focused control was not a logo field, matching where the flag
            ' was raised.
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Applies a user-chosen colour to the selection of the focused rich text box. Plain text
    ''' fields and the logo fields have no branch here, so the command does nothing for them.
    ''' </summary>
    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles corTexto.Click
        ' The flag is raised before the Try. Because the Catch takes every exception, the
        ' reset after End Try always runs once this point is reached.
        yStopCBOs = True
        ' The Catch is empty, so an exception from GetColor or from setting SelectionColor2 ends
        ' the Try without any message. If GetColor throws, the assignment does not run and the
        ' selection keeps its previous colour.
        Try
            'DOCUMENTOS 8:
            If tabCliente.SelectedIndex = 8 Then
                ' rtfDoc is the only control coloured on tab 8, matching the single control the
                ' copy and paste handlers use for this tab.
                If rtfDoc.Focused Then
                    ' The current selection colour is passed to GetColor and its result is
                    ' written back to the same control. A new colour needs a new assignment
                    ' like this one.
                    rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor2)
                End If
                '-----------------------
                '0: IDENTIFICAÇÃO COMERCIAL:
            ElseIf tabCliente.SelectedIndex = 0 Then
                ' On each tab only the Rtf boxes are listed, in the same ranges as the copy
                ' and paste handlers: tab 0 has 1 to 2, tab 1 has 3 to 8, tab 2 has 9 to 10,
                ' tab 3 has 11 to 16, tab 4 has 17 to 22, tab 5 has 23 to 29, tab 6 has 30 to
                ' 36 and tab 7 has 37 to 42.
                If Rtf1.Focused Then
                    ' Unlike copy, no SelectionLength test guards the colour change. The call is
                    ' made even when the selection is empty, and what happens then is left to
                    ' SelectionColor2.
                    Rtf1.SelectionColor2 = GetColor(Rtf1.SelectionColor2)
                ElseIf Rtf2.Focused Then
                    Rtf2.SelectionColor2 = GetColor(Rtf2.SelectionColor2)
                End If
                '1: IDENTIFICAÇÃO PESSOAL:
            ElseIf tabCliente.SelectedIndex = 1 Then
                ' GetColor is called only inside a matching branch, once per click. When no listed
                ' rich box on the open tab has focus, it is never called.
                If Rtf3.Focused Then
                    Rtf3.SelectionColor2 = GetColor(Rtf3.SelectionColor2)
                ElseIf Rtf4.Focused Then
                    Rtf4.SelectionColor2 = GetColor(Rtf4.SelectionColor2)
                ElseIf Rtf5.Focused Then
                    Rtf5.SelectionColor2 = GetColor(Rtf5.SelectionColor2)
                ElseIf Rtf6.Focused Then
                    Rtf6.SelectionColor2 = GetColor(Rtf6.SelectionColor2)
                ElseIf Rtf7.Focused Then
                    Rtf7.SelectionColor2 = GetColor(Rtf7.SelectionColor2)
                ElseIf Rtf8.Focused Then
                    Rtf8.SelectionColor2 = GetColor(Rtf8.SelectionColor2)
                End If
                '2: IDENTIFICAÇÃO FAMILIAR:
            ElseIf tabCliente.SelectedIndex = 2 Then
                If Rtf9.Focused Then
                    ' Tab 2 has only two colour branches, Rtf9 and Rtf10. The plain fields and
                    ' t2NasceMulher on that tab have none.
                    Rtf9.SelectionColor2 = GetColor(Rtf9.SelectionColor2)
                ElseIf Rtf10.Focused Then
                    Rtf10.SelectionColor2 = GetColor(Rtf10.SelectionColor2)
                End If
                '3: IDENTIFICAÇÃO ACADEMICA:
            ElseIf tabCliente.SelectedIndex = 3 Then
                If Rtf11.Focused Then
                    ' Each assignment evaluates GetColor on the right before writing.
                    ' SelectionColor2 is read once and written once on the same control, so a
                    ' colour never moves from one box to another.
                    Rtf11.SelectionColor2 = GetColor(Rtf11.SelectionColor2)
                ElseIf Rtf12.Focused Then
                    Rtf12.SelectionColor2 = GetColor(Rtf12.SelectionColor2)
                ElseIf Rtf13.Focused Then
                    Rtf13.SelectionColor2 = GetColor(Rtf13.SelectionColor2)
                ElseIf Rtf14.Focused Then
                    Rtf14.SelectionColor2 = GetColor(Rtf14.SelectionColor2)
                ElseIf Rtf15.Focused Then
                    Rtf15.SelectionColor2 = GetColor(Rtf15.SelectionColor2)
                ElseIf Rtf16.Focused Then
                    Rtf16.SelectionColor2 = GetColor(Rtf16.SelectionColor2)
                End If
            ElseIf tabCliente.SelectedIndex = 4 Then
                ' Tab 4 has only rich text boxes, so copy, paste and colour all act on the
                ' same six controls.
                If Rtf17.Focused Then
                    Rtf17.SelectionColor2 = GetColor(Rtf17.SelectionColor2)
                ElseIf Rtf18.Focused Then
                    Rtf18.SelectionColor2 = GetColor(Rtf18.SelectionColor2)
                ElseIf Rtf19.Focused Then
                    Rtf19.SelectionColor2 = GetColor(Rtf19.SelectionColor2)
                ElseIf Rtf20.Focused Then
                    Rtf20.SelectionColor2 = GetColor(Rtf20.SelectionColor2)
                ElseIf Rtf21.Focused Then
                    Rtf21.SelectionColor2 = GetColor(Rtf21.SelectionColor2)
                ElseIf Rtf22.Focused Then
                    Rtf22.SelectionColor2 = GetColor(Rtf22.SelectionColor2)
                End If
                '5: NECESSIDADES:
            ElseIf tabCliente.SelectedIndex = 5 Then
                If Rtf23.Focused Then
                    ' Tabs 5 and 6 each have seven colour branches. These are the largest groups
                    ' in this handler; every other tab has six or fewer.
                    Rtf23.SelectionColor2 = GetColor(Rtf23.SelectionColor2)
                ElseIf Rtf24.Focused Then
                    Rtf24.SelectionColor2 = GetColor(Rtf24.SelectionColor2)
                ElseIf Rtf25.Focused Then
                    Rtf25.SelectionColor2 = GetColor(Rtf25.SelectionColor2)
                ElseIf Rtf26.Focused Then
                    Rtf26.SelectionColor2 = GetColor(Rtf26.SelectionColor2)
                ElseIf Rtf27.Focused Then
                    Rtf27.SelectionColor2 = GetColor(Rtf27.SelectionColor2)
                ElseIf Rtf28.Focused Then
                    Rtf28.SelectionColor2 = GetColor(Rtf28.SelectionColor2)
                ElseIf Rtf29.Focused Then
                    Rtf29.SelectionColor2 = GetColor(Rtf29.SelectionColor2)
                End If
                '6: LINHA DO TEMPO:
            ElseIf tabCliente.SelectedIndex = 6 Then
                If Rtf30.Focused Then
                    Rtf30.SelectionColor2 = GetColor(Rtf30.SelectionColor2)
                ElseIf Rtf31.Focused Then
                    Rtf31.SelectionColor2 = GetColor(Rtf31.SelectionColor2)
                ElseIf Rtf32.Focused Then
                    Rtf32.SelectionColor2 = GetColor(Rtf32.SelectionColor2)
                ElseIf Rtf33.Focused Then
                    Rtf33.SelectionColor2 = GetColor(Rtf33.SelectionColor2)
                ElseIf Rtf34.Focused Then
                    Rtf34.SelectionColor2 = GetColor(Rtf34.SelectionColor2)
                ElseIf Rtf35.Focused Then
                    Rtf35.SelectionColor2 = GetColor(Rtf35.SelectionColor2)
                ElseIf Rtf36.Focused Then
                    Rtf36.SelectionColor2 = GetColor(Rtf36.SelectionColor2)
                End If
                '7: IDENTIFICAÇÃO EMPRESARIAL:
            ElseIf tabCliente.SelectedIndex = 7 Then
                If Rtf37.Focused Then
                    ' When the focused control is outside every list, the logo fields included,
                    ' the Try body ends without calling GetColor, and the flag is still lowered
                    ' after End Try.
                    Rtf37.SelectionColor2 = GetColor(Rtf37.SelectionColor2)
                ElseIf Rtf38.Focused Then
                    Rtf38.SelectionColor2 = GetColor(Rtf38.SelectionColor2)
                ElseIf Rtf39.Focused Then
                    Rtf39.SelectionColor2 = GetColor(Rtf39.SelectionColor2)
                ElseIf Rtf40.Focused Then
                    Rtf40.SelectionColor2 = GetColor(Rtf40.SelectionColor2)
                ElseIf Rtf41.Focused Then
                    Rtf41.SelectionColor2 = GetColor(Rtf41.SelectionColor2)
                ElseIf Rtf42.Focused Then
                    ' Rtf42 is the last branch of the whole handler. No tab index above 8 has a
                    ' branch, so an unexpected index also reaches End Try untouched.
                    Rtf42.SelectionColor2 = GetColor(Rtf42.SelectionColor2)
                End If
            End If
        Catch ex As Exception
        End Try
        ' This runs after the Try, whether the colour was applied, no branch matched or an
        ' exception was caught.
        yStopCBOs = False
    End Sub

End Class
