' Implements the record editor window, where each record is a title in TextTit plus a rich-text
' body in rtfDoc, read, appended, rewritten, sorted, defragmented and searched through doExp calls
' that share the udtExp state (handles, 1-based current index atualTip, count totTips, body length
' lenRtf). Any action that leaves the current record first calls chkChgs, which writes pending
' edits (append when ynAddTip, rewrite otherwise), and getTip then loads the record at atualTip
' and clears the dirty flags. stopCmd keeps commands from re-entering one another. yStopCBOs is
' raised while the form changes its own controls, so the key, mouse and selection handlers return
' early. The rest of the file keeps the toolbar and ruler in step with the selection and turns
' ruler moves back into paragraph indents.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports caSharp

Partial Public Class mExp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the whole strip with a vertical gradient, light gray at the top and white at the
    ''' bottom; the brush holds a GDI resource, so it is disposed after the fill.
    ''' </summary>
    Private Sub ToolStrip_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles ToolStrip.Paint
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        Dim brush As LinearGradientBrush = New LinearGradientBrush(r, Color.LightGray, Color.White, LinearGradientMode.Vertical)
        g.FillRectangle(brush, r)
        brush.Dispose()
    End Sub

    Private Sub mExp_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While minimized, the form's own Location and Size do not describe its normal placement,
        ' so RestoreBounds is saved instead.
        My.Settings.locExp = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeExp = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)

        ' Raised before chkChgs so that addTip and atualizar return right after writing and skip
        ' refreshing lists and statistics on a form that is closing.
        yStopCBOs = True

        ynLoadExp = False

        ' Pending edits must be written before the editor is emptied below, or they would be lost.
        chkChgs()

        Me.rtfDoc.Rtf = Nothing

        mMDIParent.txtModulo.Text = "Fecho Expressões"
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mExp_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Restores the placement saved in FormClosing.
        Me.Location = My.Settings.locExp
        Me.Size = My.Settings.sizeExp

        WordWrapTrue.Checked = True

        fontNameList(Me.cboFontName)
        ' Selecting index 0 assumes fontNameList has added at least one name.
        Me.cboFontName.SelectedIndex = 0
        Me.cboFontSize.SelectedIndex = 5

        '  Inicialização aos ListBoxs
        Me.cboSch.SelectedIndex = 1

        ' Index 1 above matches Case 1 in searchAny, so searches start out looking in the body
        ' text.
        iniLoadDoc()
    End Sub

    ''' <summary>
    ''' Shows record 1 of the open store and refills the title list; abrirDataBase_Click also calls
    ''' it after switching folders.
    ''' </summary>
    Private Sub iniLoadDoc()
        udtExp.atualTip = 1
        ' The record is loaded before the title list is filled.
        getTip()
        Call cboFirstListTips()

        Me.txtPath.Text = "Pasta: " & udtExp.path

        Me.rtfDoc.BackColor = My.Settings.rtfExp_BackColor
    End Sub

    Private Sub mExp_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Expressões"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mExp_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Expressões"
        mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Shows myDataRecExp in the parent's date field; it runs after a record is read or appended.
    ''' </summary>
    Private Sub myModulo()
        mMDIParent.dataRec.Text = myDataRecExp
        mMDIParent.txtModulo.Text = "Módulo Expressões"
        testes()
    End Sub

    ''' <summary>
    ''' Returns at once while another command holds stopCmd; it sets the guard itself and hands it
    ''' to readTit.
    ''' </summary>
    Private Sub getTip()
        If stopCmd Then Return
        stopCmd = True

        yStopCBOs = True

        ' The title is readTit's result; the udtExp values, the editor RTF, the date field and the
        ' guard are handed to the same call.
        Me.TextTit.Text = doExp.readTit(udtExp.lenRtf, udtExp.hdlTip, udtExp.hdlRtf, udtExp.atualTip, Me.rtfDoc.Rtf, myDataRecExp, stopCmd)
        Me.recNumber.Text = udtExp.atualTip

        Call getLabelsTip()

        ' Loading the title and body raises TextChanged, which sets ynTextChg; clearing it here
        ' keeps a record that was only viewed from being written back on the next chkChgs.
        putAllFlagsFalse()

        myModulo()

        ' Handlers run again only after the record and the labels are in place.
        yStopCBOs = False
    End Sub
    Private Sub getLabelsTip()
        Me.numTip.Text = udtExp.atualTip
        ' The total is shown after "de", so record 3 of 12 reads "3" and "de 12".
        Me.totTips.Text = "de " & udtExp.totTips
    End Sub

    ''' <summary>
    ''' Does nothing unless a title or body change is pending.
    ''' </summary>
    Private Sub chkChgs()
        If Not ynTextChg Then Return

        ' When this check returns true, nothing is written: a message is shown and record 1 is
        ' reloaded, which drops the edit and, through getTip, clears the flags.
        udt.yn = ynFileLenMax(udtExp.path & "bdExpRtfs", Me.rtfDoc)
        If udt.yn Then
            msgBox_Max2Gb()

            udtExp.atualTip = 1
            ' getTip will not run while stopCmd is set, so the guard is cleared for that call and
            ' then put back as the caller left it.
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            getTip()
            stopCmd = ynStopCmd
        Else
            ' ynAddTip comes from newTipClik, so an unsaved new record is appended; otherwise the
            ' record at atualTip is rewritten.
            If ynAddTip Then
                addTip()
            Else
                If ynTextChg Then atualizar()
            End If

            ' Flags are cleared after writing, so the same edit is not written a second time.
            putAllFlagsFalse()
        End If
    End Sub

    Private Sub addTip()
        ' The call's result becomes the new lenRtf; totTips is among the values handed to it.
        udtExp.lenRtf = doExp.addNewTitLenDoc(Me.TextTit.Text, udtExp.hdlTip, udtExp.hdlRtf, udtExp.atualTip, Me.rtfDoc.Rtf, myDataRecExp, udtExp.totTips, stopCmd)

        ' During closing, yStopCBOs is raised, so only the write happens.
        If yStopCBOs Then Return

        myModulo()

        mMDIParent.my_Estatisticas()

        Call cboFirstListTips()
    End Sub
    Private Sub atualizar()
        ' Rewrites the record at atualTip using the current lenRtf, then refreshes the title list
        ' unless the form is closing.
        doExp.atualizarRecord(Me.TextTit.Text, udtExp.hdlTip, udtExp.hdlRtf, udtExp.atualTip, Me.rtfDoc.Rtf, udtExp.lenRtf, stopCmd)

        If yStopCBOs Then Return

        ' alterar
        cboRefreshTips()
    End Sub

    Private Sub newTit_Click(sender As Object, e As System.EventArgs) Handles newTit.Click
        If stopCmd Then Return
        stopCmd = True
        chkChgs()

        stopCmd = False

        ' Without the login flag in udtLic, the store is held to 10 records: with totTips 10 a
        ' message is shown, while with 9 the new record becomes the 10th.
        If Not udtLic.ylicenca_FromLogin And udtExp.totTips >= 10 Then
            msgBox10Maximo()
        Else
            newTipClik()
        End If
    End Sub

    ''' <summary>
    ''' Nothing is written here; ynAddTip makes the next chkChgs append what is typed. atualTip is
    ''' left unchanged.
    ''' </summary>
    Private Sub newTipClik()
        ynAddTip = True

        ' Date.Now is turned into text by CStr, so the stamp follows the current culture's format.
        mMDIParent.dataRec.Text = CStr(Date.Now)
        myDataRecExp = mMDIParent.dataRec.Text

        clearDocs()

        TextTit.Text = Nothing

        ' With 7 records the editor shows 8 and "de 8"; arithmetic binds tighter than &, so the
        ' sum is taken before it is joined.
        numTip.Text = udtExp.totTips + 1
        totTips.Text = "de " & udtExp.totTips + 1

        recNumber.Text = CStr(udtExp.totTips + 1)

        TextTit.Focus()
    End Sub
    ''' <summary>
    ''' Empties the title and body and resets paragraph layout; yStopCBOs keeps SelectionChanged
    ''' from pulling values back into the ruler while it is being reset.
    ''' </summary>
    Private Sub clearDocs()
        yStopCBOs = True

        TextTit.Text = Nothing

        Me.rtfDoc.Rtf = Nothing

        ' The caret is put at the start of the empty document, so the Selection* settings below
        ' apply to it.
        Me.rtfDoc.Select(0, 0)
        Me.rulerDoc.LeftIndent = 0
        Me.rulerDoc.LeftHangingIndent = 0
        Me.rulerDoc.RightIndent = 0
        Me.rtfDoc.SelectionIndent = 0
        Me.rtfDoc.SelectionRightIndent = 0
        Me.rtfDoc.SelectionHangingIndent = 0
        ' Tab stops are cleared in both the ruler and the text box, so the two agree.
        Me.rulerDoc.SetTabPositionsInPixels(Nothing)
        Me.rtfDoc.SelectionTabs = Nothing

        ' se existir estilos, limpa e deixa defaults
        Me.rtfDoc.BackColor = My.Settings.rtfExp_BackColor
        Me.rtfDoc.ForeColor = My.Settings.rtfExp_ForeColor

        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Nothing is removed from the store here. Clearing boxes that held text raises TextChanged, so
    ''' the next chkChgs writes the empty record (or appends it when ynAddTip is set).
    ''' </summary>
    Private Sub delTit_Click(sender As Object, e As System.EventArgs) Handles delTit.Click
        If msgBox_DelTexto() = vbNo Then Return

        clearDocs()

        TextTit.Text = Nothing
    End Sub

    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynTextChg = False
    End Sub

    Private Sub abrirDataBase_Click(sender As Object, e As System.EventArgs) Handles abrirDataBase.Click
        chkChgs()

        ' pathPasta starts at the current folder; an empty result means no folder was chosen, and
        ' the open store stays in use.
        gsFindText = pathPasta(udtExp.path)
        If gsFindText = vbNullString Then Return

        ' The current store is closed while udtExp.path still names it, and only then is the path
        ' switched.
        closeExp()

        udtExp.path = gsFindText

        ' The new folder is kept in the settings before cxLogin.load_Exp reopens the store there.
        My.Settings.locOutraPastaExp = udtExp.path

        cxLogin.load_Exp()

        iniLoadDoc()
    End Sub

    Private Sub sortTips_Click(sender As Object, e As System.EventArgs) Handles sortTips.Click

        If stopCmd Then Return
        stopCmd = True

        chkChgs()

        Cursor.Current = Cursors.WaitCursor
        ' After sorting, atualTip points at whichever record now sits there; it is reloaded and
        ' the title list is rebuilt.
        doExp.sortTips(udtExp.hdlTip, udtExp.totTips, stopCmd)
        Cursor.Current = Cursors.Default

        getTip()
        cboFirstListTips()
    End Sub

    Private Sub noRemoverRec_Click(sender As Object, e As System.EventArgs) Handles noRemoverRec.Click
        If stopCmd Then Return
        stopCmd = True

        ' Runs the defragmentation without removing records and without asking first.
        ynRemoverRec = False
        DefragRegistros()
    End Sub
    Private Sub DefragRegistros()
        If ynRemoverRec Then
            ' Only the removing run asks first; No releases the guard and leaves the store
            ' untouched.
            gintfilterIndex = msgBox_Desfra()
            If gintfilterIndex = vbNo Then
                stopCmd = False
                Return
            End If
        End If

        chkChgs()

        UseWaitCursor = True
        doExp.defragTotalTits(udtExp.path, udtExp.hdlTip, udtExp.hdlRtf, udtExp.totTips, ynRemoverRec, stopCmd)
        UseWaitCursor = False

        ' yesRemoveRec_Click stores the count before the run in posFind, so a larger value means
        ' records were removed: with 12 before and 9 after, an atualTip of 10 to 12 is pulled back
        ' to 9.
        If posFind > udtExp.totTips Then
            If udtExp.atualTip > udtExp.totTips Then udtExp.atualTip = udtExp.totTips

            mMDIParent.my_Estatisticas()

            cboFirstListTips()
        End If

        getTip()
    End Sub
    Private Sub yesRemoveRec_Click(sender As Object, e As System.EventArgs) Handles yesRemoveRec.Click
        If stopCmd Then Return
        stopCmd = True

        ynRemoverRec = True
        ' Keeps the count before removal, which DefragRegistros compares with the count
        ' afterwards.
        posFind = udtExp.totTips
        DefragRegistros()
    End Sub

    Private Sub bAtualizarRec_Click(sender As Object, e As System.EventArgs) Handles bAtualizarRec.Click
        If stopCmd Then Return
        stopCmd = True

        ' Writes pending edits on demand, under the same guard as other commands.
        chkChgs()

        stopCmd = False
    End Sub

    Private Sub previousTit_Click(sender As Object, e As System.EventArgs) Handles previousTit.Click

        ' Edits are saved before the bounds check, so they are written even when the move cannot
        ' happen.
        chkChgs()

        If udtExp.atualTip = 1 Then Return

        udtExp.atualTip -= 1

        getTip()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As System.EventArgs) Handles nextTit.Click

        chkChgs()

        ' atualTip runs from 1 to totTips; at the last record the move stops here.
        If udtExp.atualTip = udtExp.totTips Then Return

        udtExp.atualTip += 1

        getTip()
    End Sub

    Private Sub firstTit_Click(sender As Object, e As System.EventArgs) Handles firstTit.Click

        chkChgs()

        If udtExp.atualTip = 1 Then Return

        udtExp.atualTip = 1

        getTip()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As System.EventArgs) Handles lastTit.Click

        chkChgs()

        If udtExp.atualTip = udtExp.totTips Then Return

        udtExp.atualTip = udtExp.totTips

        getTip()
    End Sub

    ''' <summary>
    ''' A change to either the title or the body marks the record dirty.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(sender As Object, e As System.EventArgs) Handles rtfDoc.TextChanged, _
                                                                TextTit.TextChanged
        ynTextChg = True
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As System.EventArgs) Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub

    Private Sub atrasSch_Click(sender As Object, e As System.EventArgs) Handles atrasSch.Click
        yForward = False
        searchAny()
    End Sub

    ''' <summary>
    ''' An empty search box does nothing. udt.strSearch, passed to addCobs with the box, is the
    ''' string searched for, and indexSch picks the field.
    ''' </summary>
    Private Sub searchAny()

        If stopCmd Then Return
        stopCmd = True

        If Me.txProcurar.Text <> vbNullString Then

            addCobs(txProcurar, udt.strSearch)
            indexSch = Me.cboSch.SelectedIndex

            chkChgs()

            ' The search runs only when the store has at least 3 records; with fewer, nothing is
            ' searched and no time is reported.
            If udtExp.totTips >= 3 Then

                startTimeSearching()
                yStopCBOs = True
                Cursor.Current = Cursors.WaitCursor

                ' A result of 0 or more means a match; the title, body, date and number controls
                ' are handed to the same call along with the search text.
                posFind = doExp.searchFirstPos(udt.strSearch, yForward, udtExp.lenRtf, udtExp.hdlTip, udtExp.hdlRtf, udtExp.atualTip, TextTit.Text, Me.rtfDoc.Rtf, mMDIParent.dataRec.Text, indexSch, udtExp.totTips, Me.recNumber.Text, stopCmd)
                Cursor.Current = Cursors.Default

                If posFind >= 0 Then

                    myDataRecExp = mMDIParent.dataRec.Text

                    Try
                        If posFind >= 0 Then

                            Select Case indexSch
                                Case 0 '  strTit
                                    ' posFind is taken as 1-based here, so a match at position 1
                                    ' selects from character 0.
                                    TextTit.Select(posFind - 1, udt.strSearch.Length)
                                    TextTit.Focus()
                                Case 1 '  strRtf
                                    ' For the body, the position is found again with Find from the
                                    ' start of the text, which gives a 0-based index or -1.
                                    posFind = Me.rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                                    Me.rtfDoc.Select(posFind, udt.strSearch.Length)
                                    Me.rtfDoc.Focus()
                                Case 2 '  strDataRec
                                    mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                                    mMDIParent.dataRec.Focus()
                                Case 3 '  strNumTip
                                    Me.recNumber.Select(posFind - 1, udt.strSearch.Length)
                                    Me.recNumber.Focus()
                            End Select
                        End If

                    Catch ex As Exception

                    End Try

                    getLabelsTip()
                End If

                ' Pairs with startTimeSearching above and gets the result even when nothing was
                ' found.
                timeSearching(posFind, totTime)
            End If

            ' The search may have loaded another record into the editor, so the flags raised by
            ' that loading are cleared.
            putAllFlagsFalse()
        End If

        stopCmd = False
        yStopCBOs = False
    End Sub

    Private Sub bEditarDocs_Click(sender As Object, e As System.EventArgs) Handles bEditarDocs.Click

        selectionInRtfs(Me.rtfDoc, cxLogin.rtfTmp)

        mMDIParent.myPrevio()
    End Sub

#Region "Copys Rebars"
    Private Sub btnPaste_Click(sender As Object, e As System.EventArgs) Handles btnPaste.Click, _
                                                                                                mnuContextPast.Click

        ' Raised so that SelectionChanged does not sync the toolbar while the pasted text is
        ' inserted.
        yStopCBOs = True

        If TextTit.Focused Then
            TextTit.Paste()
        ElseIf Me.rtfDoc.Focused Then
            rtfDoc.Paste()
        End If

        yStopCBOs = False
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As System.EventArgs) Handles btnCopy.Click, _
                                                                                                mnuContextCopy.Click
        If TextTit.Focused Then
            ' With nothing selected, copyText and copyRTF are not called.
            If TextTit.SelectionLength > 0 Then copyText(TextTit)

        ElseIf Me.rtfDoc.Focused Then
            If Me.rtfDoc.SelectionLength > 0 Then
                copyRTF(Me.rtfDoc)
            End If
        End If
    End Sub

    Private Sub btnCut_Click(sender As Object, e As System.EventArgs) Handles btnCut.Click, _
                                                                                                mnuContextCut.Click

        yStopCBOs = True

        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then TextTit.Cut()
        ElseIf Me.rtfDoc.Focused Then
            If Me.rtfDoc.SelectionLength > 0 Then
                Me.rtfDoc.Cut()
            End If
        End If

        yStopCBOs = False
    End Sub
    Private Sub mnuEditSelectAll_Click(sender As Object, e As System.EventArgs) Handles mnuEditSelectAll.Click, _
                                                                                                mnuContextSelAllText.Click

        yStopCBOs = True

        If TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf Me.rtfDoc.Focused Then
            Me.rtfDoc.SelectAll()
        End If

        yStopCBOs = False
    End Sub
#End Region 'Copys Rebars

    Private Sub rtfDoc_LinkClicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        site_to(e.LinkText)
    End Sub

    Private Sub rtfDoc_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtfDoc.KeyDown
        If yStopCBOs Then Return

        ' Each shortcut just clicks the matching toolbar button, so keyboard and toolbar share one
        ' path.
        If e.Control AndAlso e.KeyCode = Keys.B Then btnBold.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.I Then btnItalic.PerformClick() : e.SuppressKeyPress = True
        If e.Control AndAlso e.KeyCode = Keys.U Then btnUnderline.PerformClick()
    End Sub

    Private Sub rtfDoc_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs Then Return

        ' Ao clickar no botáo direito objecto, lê o valor da R-Size
        If e.Button = MouseButtons.Right Then
            ' A right click on an embedded object shows the width from its sizel.
            If Me.rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse Me.rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject().sizel.Width))
            Else
                Exit Sub
            End If
        End If

    End Sub
    Private Sub rtfDoc_SelectionChanged(sender As Object, e As System.EventArgs) Handles rtfDoc.SelectionChanged
        If yStopCBOs Then Return

        Try
            ' Alignment values not listed fall back to the left button.
            If Me.rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                Me.bAlignLeft.Checked = True
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf Me.rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = True
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf Me.rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = True
                Me.bJustify.Checked = False
            ElseIf Me.rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
                Me.bAlignLeft.Checked = False
                Me.bAlignRight.Checked = False
                Me.bAlignCenter.Checked = False
                Me.bJustify.Checked = True
            Else
                Me.bAlignLeft.Checked = True
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            End If

            Me.rulerDoc.SetTabPositionsInPixels(Me.rtfDoc.SelectionTabs)
            Try
                ' Convert.ToInt32 rounds halves to even, so 10.5 shows as 10 and 11.5 as 12; when
                ' the size cannot be read, the box is left blank.
                Me.cboFontSize.Text = Convert.ToInt32(Me.rtfDoc.SelectionFont2.Size).ToString()
            Catch
                Me.cboFontSize.Text = vbNullString
            End Try
            Try
                Me.cboFontName.Text = Me.rtfDoc.SelectionFont2.Name
            Catch
                Me.cboFontName.Text = vbNullString
            End Try
            If Me.cboFontName.Text <> "" Then
                ' A family name that cannot be built throws, and the outer Catch then skips the
                ' rest of the sync.
                Dim ffam As FontFamily = New FontFamily(Me.cboFontName.Text)
                ' A style button is enabled only when the family has that style; its checked state
                ' then follows the selection.
                If ffam.IsStyleAvailable(FontStyle.Bold) Then
                    Me.btnBold.Enabled = True
                    Me.btnBold.Checked = Me.rtfDoc.SelectionCharStyle.Bold
                Else
                    Me.btnBold.Enabled = False
                    Me.btnBold.Checked = False
                End If

                If ffam.IsStyleAvailable(FontStyle.Italic) Then
                    Me.btnItalic.Enabled = True
                    Me.btnItalic.Checked = Me.rtfDoc.SelectionCharStyle.Italic
                Else
                    Me.btnItalic.Enabled = False
                    Me.btnItalic.Checked = False
                End If

                If ffam.IsStyleAvailable(FontStyle.Underline) Then
                    Me.btnUnderline.Enabled = True
                    Me.btnUnderline.Checked = Me.rtfDoc.SelectionCharStyle.Underline
                Else
                    Me.btnUnderline.Enabled = False
                    Me.btnUnderline.Checked = False
                End If

                If ffam.IsStyleAvailable(FontStyle.Strikeout) Then
                    Me.btnStrikeThrough.Enabled = True
                    Me.btnStrikeThrough.Checked = Me.rtfDoc.SelectionCharStyle.Strikeout
                Else
                    Me.btnStrikeThrough.Enabled = False
                    Me.btnStrikeThrough.Checked = False
                End If

                ' FontFamily holds an unmanaged handle, so it is disposed once the four checks are
                ' done.
                ffam.Dispose()
            Else
                Me.btnBold.Checked = False
                Me.btnItalic.Checked = False
                Me.btnUnderline.Checked = False
                Me.btnStrikeThrough.Checked = False
            End If
            'SelectionIndent returns wrong Value With zd of selection 

            If Me.rtfDoc.SelectionLength < Me.rtfDoc.TextLength - 1 Then ' could be slow on big texts, since SelectionIndent
                '   gets  Value from RichTextbox control.
                Me.rulerDoc.LeftIndent = CInt(Me.rtfDoc.SelectionIndent / Me.rulerDoc.DotsPerMillimeter)
                ' The ruler keeps the hanging mark as an absolute position, while the text box
                ' stores it relative to the left indent: with DotsPerMillimeter 4, an indent of 80
                ' and a hanging value of -20 give left 20 and hanging 15.
                Me.rulerDoc.LeftHangingIndent = CInt(Me.rtfDoc.SelectionHangingIndent / Me.rulerDoc.DotsPerMillimeter) + Me.rulerDoc.LeftIndent
                Me.rulerDoc.RightIndent = CInt(Me.rtfDoc.SelectionRightIndent / Me.rulerDoc.DotsPerMillimeter)
            End If

            ' Roman and letter lists check neither button, and Custom shows as numbered.
            Select Case Me.rtfDoc.SelectionListType.Type
                Case ExtendedRichTextBox.ParaListStyle.ListType.None
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    Me.btnNumberedList.Checked = False
                    Me.btnBulletedList.Checked = True
                Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
                Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                    Me.btnNumberedList.Checked = True
                    Me.btnBulletedList.Checked = False
            End Select

            Me.rtfDoc.UpdateObjects()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            ' The reverse of the conversion in SelectionChanged: ruler units are multiplied by
            ' DotsPerMillimeter.
            Me.rtfDoc.SelectionRightIndent = CInt(Me.rulerDoc.RightIndent * Me.rulerDoc.DotsPerMillimeter)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            Me.rtfDoc.SelectionIndent = CInt(Me.rulerDoc.LeftIndent * Me.rulerDoc.DotsPerMillimeter)
            ' Moving the left mark keeps the hanging mark where it is, so the relative value is
            ' worked out again: left 20, hanging 15 and factor 4 give indent 80 and hanging 60 -
            ' 80 = -20.
            Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * Me.rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * Me.rulerDoc.DotsPerMillimeter)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            ' Only the hanging value changes; it is kept relative to the current left indent.
            Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * Me.rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * Me.rulerDoc.DotsPerMillimeter)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both marks moved together, so both values are set with the same conversions as above.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' change the LeftIndent
        Me.rtfDoc.SelectionIndent = CInt(Me.rulerDoc.LeftIndent * Me.rulerDoc.DotsPerMillimeter)
        ' change the HangIndent
        Me.rtfDoc.SelectionHangingIndent = CInt(Me.rulerDoc.LeftHangingIndent * Me.rulerDoc.DotsPerMillimeter) - CInt(Me.rulerDoc.LeftIndent * Me.rulerDoc.DotsPerMillimeter)

    End Sub

    Private Sub corTexto_Click(sender As Object, e As System.EventArgs) Handles corTexto.Click
        Try
            ' The current color is handed to GetColor and its result is applied to the selection;
            ' any exception is ignored and the color stays as it was.
            rtfDoc.SelectionColor2 = GetColor(Me.rtfDoc.SelectionColor)
        Catch ex As System.Exception
        End Try
    End Sub
End Class
