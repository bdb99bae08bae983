' Runs a form that edits a set of numbered entries, each a plain title plus a rich-text body,
' which doAbr reads and writes through the handles and lengths kept in udtAbr. udtAbr.atualTip is
' the 1-based current entry and getTip loads it. Each handler that moves to another entry, sorts,
' searches, changes folder or closes first calls chkChgs, so pending edits are stored by addTip or
' atualizar. Edit state lives in ynTextChg, raised by any TextChanged, and ynAddTip, raised for a
' new entry, and putAllFlagsFalse clears both after each load or save. stopCmd keeps commands from
' re-entering one another, while yStopCBOs holds off the selection, key and mouse handlers and the
' refreshes after a save during programmatic changes. The rest keeps the toolbar, font boxes and
' ruler in step with the rich-text selection, and turns ruler drags back into paragraph indents.
Imports System
Imports System.IO
Imports System.Drawing
Imports GreatMark
Imports caSharp

Partial Public Class mAbr
    Inherits System.Windows.Forms.Form

    Private Sub ToolStrip_Paint(sender As Object, e As PaintEventArgs) Handles ToolStrip.Paint
        ' Paints a vertical gradient over the whole strip, light gray at the top fading to white
        ' at the bottom. A new brush is made on every paint and disposed at the end.
        Dim objGraphicsForm1 As Graphics = e.Graphics
        Dim objRectangle As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        Dim objColorBlend As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(objRectangle, Color.LightGray, Color.White, Drawing2D.LinearGradientMode.Vertical)
        objGraphicsForm1.FillRectangle(objColorBlend, objRectangle)
        objColorBlend.Dispose()
    End Sub

    Private Sub mAbr_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When minimized, Location and Size describe the minimized window, so RestoreBounds is
        ' saved instead. This lets the next Load reopen the form at its normal place and size.
        My.Settings.locAbr = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeAbr = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)

        ' yStopCBOs is raised before chkChgs so that addTip and atualizar store the edits but skip
        ' refreshing lists and statistics on a form that is closing.
        yStopCBOs = True
        ynLoadAbr = False

        chkChgs()
        rtfDoc.Rtf = Nothing

        ' The parent is told the module is closing through its status text and formularioClose,
        ' and only then does dataRegistroModulo run.
        mMDIParent.txtModulo.Text = "Fecho Abreviaturas"
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mAbr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locAbr
        Me.Size = My.Settings.sizeAbr

        WordWrapTrue.Checked = True
        fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        ' The starting index of cboSch picks which field searchAny looks in. By the Select in
        ' searchAny, index 1 is the rich-text body, 0 the title, 2 the date and 3 the record
        ' number.
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1

        iniLoadDoc()
    End Sub

    Private Sub iniLoadDoc()
        ' Every open of a folder starts on entry 1, before the entry list is filled.
        udtAbr.atualTip = 1
        getTip()

        cboFirstListTips()

        txtPath.Text = "Pasta: " & udtAbr.path
        rtfDoc.BackColor = My.Settings.rtfAbr_BackColor
    End Sub

    Private Sub mAbr_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Abreviaturas"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mAbr_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Abreviaturas"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub myModulo()
        ' Shows the loaded entry's date, held in myDataRecAbr, in the parent's dataRec box.
        mMDIParent.dataRec.Text = myDataRecAbr
        mMDIParent.txtModulo.Text = "Módulo Abreviaturas"
        testes()
    End Sub

    Private Sub getTip()
        ' The stopCmd guard drops any load requested while another command is running. This is why
        ' chkChgs clears stopCmd around its own call to getTip.
        If stopCmd Then Exit Sub
        stopCmd = True

        yStopCBOs = True
        TextTit.Text = doAbr.readTit(udtAbr.lenRtf, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, rtfDoc.Rtf, myDataRecAbr, stopCmd)
        recNumber.Text = udtAbr.atualTip

        ' Loading the title and body raises TextChanged, which sets ynTextChg. putAllFlagsFalse
        ' clears it afterwards, so a freshly loaded entry is not treated as edited and saved back.
        getLabelsTip()
        putAllFlagsFalse()
        myModulo()

        yStopCBOs = False
    End Sub

    Private Sub getLabelsTip()
        numTip.Text = udtAbr.atualTip
        ' For example, entry 3 of 12 shows "3" and "de 12".
        totTips.Text = "de " & udtAbr.totTips
    End Sub

    Private Sub chkChgs()
        ' Nothing is written unless a TextChanged since the last load or save has raised
        ' ynTextChg.
        If Not ynTextChg Then
            Exit Sub
        End If

        udt.yn = ynFileLenMax(udtAbr.path & "bdAbrRtfs", rtfDoc)
        ' When ynFileLenMax reports that the body store would pass its size limit, the edit is not
        ' written. The user is warned, and entry 1 is reloaded over the editors, so the pending
        ' changes are dropped.
        If udt.yn Then
            msgBox_Max2Gb()
            udtAbr.atualTip = 1
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            getTip()
            stopCmd = ynStopCmd
        Else
            ' ynAddTip is tested first, so a new entry is appended with addTip even though
            ' ynTextChg is also set; otherwise the current entry is overwritten in place.
            If ynAddTip Then
                addTip()
            ElseIf ynTextChg Then
                atualizar()
            End If
            putAllFlagsFalse()
        End If
    End Sub

    Private Sub addTip()
        ' addNewTitLenDoc returns the new body length, which is kept in udtAbr.lenRtf for later
        ' reads and updates.
        udtAbr.lenRtf = doAbr.addNewTitLenDoc(TextTit.Text, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, rtfDoc.Rtf,
                                              myDataRecAbr, udtAbr.totTips, stopCmd)
        ' Set by FormClosing and during searches, yStopCBOs skips the refresh of the module
        ' labels, statistics and entry list.
        If yStopCBOs Then Exit Sub
        myModulo()
        mMDIParent.my_Estatisticas()
        cboFirstListTips()
    End Sub

    Private Sub atualizar()
        ' Rewrites the title and body of entry atualTip in place, using the stored lenRtf.
        doAbr.atualizarRecord(TextTit.Text, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, rtfDoc.Rtf, udtAbr.lenRtf, stopCmd)
        If yStopCBOs Then Exit Sub

        cboRefreshTips()
    End Sub

    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles sortTips.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        ' Pending edits are stored before sorting, so the sort runs over the saved data.
        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doAbr.sortTips(udtAbr.hdlTip, udtAbr.totTips, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()

        cboFirstListTips()
    End Sub

    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        stopCmd = False

        ' Without a licence from login, the count is capped: with 10 or more entries stored, for
        ' example exactly 10, the limit message is shown and no new entry starts.
        If udtLic.ylicenca_FromLogin = False And udtAbr.totTips >= 10 Then
            msgBox10Maximo()
        Else : newTipClik()
        End If
    End Sub

    Private Sub newTipClik()
        ' Nothing is stored yet: the blank entry is only appended by addTip when the next chkChgs
        ' finds ynAddTip set.
        ynAddTip = True 'flag que vai ser necessário para decidir se no exit form se no new tit
        mMDIParent.dataRec.Text = Date.Now
        myDataRecAbr = mMDIParent.dataRec.Text
        clearDocs()
        TextTit.Text = Nothing
        ' The labels show the slot the new entry will take. With 7 stored entries they read "8"
        ' and "de 8".
        numTip.Text = udtAbr.totTips + 1
        totTips.Text = "de " & udtAbr.totTips + 1
        recNumber.Text = udtAbr.totTips + 1
        TextTit.Focus()
    End Sub

    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynTextChg = False
    End Sub

    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) Handles abrirDataBase.Click
        chkChgs()

        ' pathPasta returns Nothing when no folder is chosen, and the current folder then stays
        ' open.
        gsFindText = pathPasta(udtAbr.path)
        If gsFindText = Nothing Then Exit Sub

        ' The old folder is closed before udtAbr.path changes. The new path is saved to settings,
        ' reopened by load_Abr, and shown from entry 1 by iniLoadDoc.
        closeAbr()
        udtAbr.path = gsFindText
        My.Settings.locOutraPastaAbr = udtAbr.path
        cxLogin.load_Abr()
        iniLoadDoc()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click
        ' Edits are stored before the index moves. At the first entry nothing more happens, so the
        ' index never drops below 1.
        chkChgs()

        If udtAbr.atualTip = 1 Then Exit Sub
        udtAbr.atualTip -= 1
        getTip()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click
        chkChgs()

        ' At the last entry the index stays put, so it never passes totTips.
        If udtAbr.atualTip = udtAbr.totTips Then Exit Sub
        udtAbr.atualTip += 1
        getTip()
    End Sub

    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click
        chkChgs()

        If udtAbr.atualTip = 1 Then Exit Sub
        udtAbr.atualTip = 1
        getTip()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click
        chkChgs()

        If udtAbr.atualTip = udtAbr.totTips Then Exit Sub
        udtAbr.atualTip = udtAbr.totTips
        getTip()
    End Sub

    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click
        ' Only the editors are emptied after confirmation. If they held text, the TextChanged
        ' events raise ynTextChg, so the next chkChgs stores the empty entry through atualizar or
        ' addTip.
        If msgBox_DelTexto() = MsgBoxResult.No Then Exit Sub
        clearDocs()
        TextTit.Text = Nothing
    End Sub

    Private Sub clearDocs()
        ' Held up while the editors are reset, so the selection handler does not copy the
        ' intermediate state into the toolbar and ruler.
        yStopCBOs = True
        TextTit.Text = Nothing
        rtfDoc.Rtf = Nothing
        rtfDoc.Select(0, 0)

        ' Indents and tabs are reset on both the ruler and the editor's selection, so the new
        ' empty document starts without the formatting of the previous entry.
        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0
        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing

        rtfDoc.BackColor = My.Settings.rtfAbr_BackColor
        rtfDoc.ForeColor = My.Settings.rtfAbr_ForeColor
        yStopCBOs = False
    End Sub

    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles TextTit.TextChanged, rtfDoc.TextChanged
        ' Shared by both editors: any change to the title or the body marks the entry for saving.
        ynTextChg = True
    End Sub

    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) Handles bAtualizarRec.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        stopCmd = False
    End Sub

    Private Sub searchAny()
        If stopCmd Then Exit Sub
        stopCmd = True
        ' An empty search box leaves before the edits are checked and before any flag is touched.
        If txProcurar.Text = Nothing Then
            stopCmd = False
            Exit Sub
        Else
            ' addCobs keeps the search text in udt.strSearch, which is later used for the
            ' selection lengths.
            addCobs(txProcurar, udt.strSearch)
        End If

        ' indexSch picks the field: 0 title, 1 body, 2 date, 3 record number.
        indexSch = cboSch.SelectedIndex
        chkChgs()
        If udtAbr.totTips < 3 Then GoTo exitFunction 'para não ter erro
        startTimeSearching()
        yStopCBOs = True

        Cursor.Current = Cursors.WaitCursor
        posFind = doAbr.searchFirstPos(udt.strSearch, yForward, udtAbr.lenRtf, udtAbr.hdlTip, udtAbr.hdlRtf, udtAbr.atualTip, TextTit.Text,
                      rtfDoc.Rtf, mMDIParent.dataRec.Text, indexSch, udtAbr.totTips, recNumber.Text, stopCmd)
        Cursor.Current = Cursors.Default

        ' A negative posFind means no match. The editors are left as searchFirstPos left them, and
        ' only timeSearching runs.
        If posFind < 0 Then
        Else
            myDataRecAbr = mMDIParent.dataRec.Text

            Try
                If posFind >= 0 Then
                    Select Case indexSch
                        Case 0
                            ' For the title, date and record number, posFind is taken as 1-based,
                            ' so 1 is subtracted. A match reported at 5 with a 3-character search
                            ' selects characters 4 to 6.
                            TextTit.Select((posFind - 1), udt.strSearch.Length)
                            TextTit.Focus()
                        Case 1
                            ' For the body, the match is located again with Find from position 0
                            ' of the loaded rich text. The highlighted match is therefore the
                            ' first one in that body.
                            posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                            rtfDoc.Select(posFind, udt.strSearch.Length)
                            rtfDoc.Focus()
                        Case 2
                            ' Selection errors, such as a position outside the field's text, are
                            ' caught below and ignored, so the search still finishes through
                            ' exitFunction.
                            mMDIParent.dataRec.Select((posFind - 1), udt.strSearch.Length)
                            mMDIParent.dataRec.Focus()
                        Case 3
                            recNumber.Select((posFind - 1), udt.strSearch.Length)
                            recNumber.Focus()
                    End Select
                End If

            Catch ex As Exception
                'nada quero apenas não deixar saír
            End Try

            getLabelsTip()
        End If
        timeSearching(posFind, totTime)

' Every path through the search, including fewer than 3 entries, ends here; an empty search box
' leaves at once, and pending edits stay pending.
' That releases stopCmd and yStopCBOs, and clears the flags raised when a found entry is loaded.
exitFunction:
        stopCmd = False
        putAllFlagsFalse()
        yStopCBOs = False
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub

    Private Sub atrasSch_Click(sender As Object, e As EventArgs) Handles atrasSch.Click
        yForward = False
        searchAny()
    End Sub

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        ' Only the body has undo and redo. The flag holds off the selection handler while the
        ' document changes.
        yStopCBOs = True
        If rtfDoc.Focused Then rtfDoc.Undo()
        yStopCBOs = False
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        yStopCBOs = True
        If rtfDoc.Focused Then rtfDoc.Redo()
        yStopCBOs = False
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        yStopCBOs = True
        ' Clipboard and select-all commands act on whichever editor has focus. With neither
        ' focused they do nothing.
        If TextTit.Focused Then
            TextTit.Paste()
        ElseIf rtfDoc.Focused Then
            rtfDoc.Paste()
        End If
        yStopCBOs = False
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        If TextTit.Focused Then
            ' Copy runs only with a non-empty selection. copyText is used for the plain title, and
            ' copyRtf for the body so its formatting is kept.
            If TextTit.SelectionLength > 0 Then copyText(TextTit)
        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then copyRtf(rtfDoc)
        End If

    End Sub

    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        yStopCBOs = True
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then TextTit.Cut()
        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then rtfDoc.Cut()
        End If
        yStopCBOs = False
    End Sub

    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        yStopCBOs = True
        If TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf rtfDoc.Focused Then
            rtfDoc.SelectAll()
        End If
        yStopCBOs = False
    End Sub

    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        ' A clicked link's text is handed to Site_To.
        Site_To(e.LinkText)
    End Sub

    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown
        If yStopCBOs Then Exit Sub
        If e.Control Then

            If e.KeyCode = Keys.B Then
                btnBold.PerformClick()
            End If

            If e.KeyCode = Keys.I Then
                btnItalic.PerformClick()
                e.SuppressKeyPress = True
            End If

            If e.KeyCode = Keys.U Then
                btnUnderline.PerformClick()
            End If

        End If
    End Sub

    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs Then Exit Sub
        ' On a right click over a selected embedded object, the object's sizel width is shown in a
        ' message box.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If rtfDoc.SelectionType = System.Windows.Forms.RichTextBoxSelectionTypes.Object OrElse _
                rtfDoc.SelectionType = System.Windows.Forms.RichTextBoxSelectionTypes.MultiObject Then

                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject.sizel.Width))

            End If
        End If
    End Sub

    Private Sub rtfDoc_SelectionChanged(sender As Object, e As EventArgs) Handles rtfDoc.SelectionChanged
        If yStopCBOs Then Exit Sub
        Try

            '------------------------------------
            ' text selection alignment
            Select Case rtfDoc.SelectionAlignment
                ' Exactly one of the four alignment buttons ends up checked, and any alignment not
                ' listed shows as left.
                Case ExtendedRichTextBox.RichTextAlign.Left
                    bAlignLeft.Checked = True
                    bAlignCenter.Checked = False
                    bAlignRight.Checked = False
                    bJustify.Checked = False

                Case ExtendedRichTextBox.RichTextAlign.Center
                    bAlignLeft.Checked = False
                    bAlignCenter.Checked = True
                    bAlignRight.Checked = False
                    bJustify.Checked = False

                Case ExtendedRichTextBox.RichTextAlign.Right
                    bAlignLeft.Checked = False
                    bAlignCenter.Checked = False
                    bAlignRight.Checked = True
                    bJustify.Checked = False

                Case ExtendedRichTextBox.RichTextAlign.Justify
                    bAlignLeft.Checked = False
                    bAlignRight.Checked = False
                    bAlignCenter.Checked = False
                    bJustify.Checked = True

                Case Else
                    ' default to left alignment
                    bAlignLeft.Checked = True
                    bAlignCenter.Checked = False
                    bAlignRight.Checked = False
                    bJustify.Checked = False
            End Select

            ' update ruler
            rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)

            Try
                ' Convert.ToInt32 rounds to the nearest even number on halves, so 10.5 shows 10
                ' and 11.5 shows 12. If reading the font fails, the box is blanked instead.
                cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString

            Catch
                cboFontSize.Text = Nothing
            End Try

            Try
                cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch
                cboFontName.Text = Nothing
            End Try

            ' Style buttons are enabled only for styles the named family offers. With no font name
            ' they are all unchecked but keep their enabled state.
            If cboFontName.Text <> "" Then
                Dim fontFam As New FontFamily(cboFontName.Text)

                If fontFam.IsStyleAvailable(FontStyle.Bold) Then
                    btnBold.Enabled = True
                    btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    btnBold.Enabled = False
                    btnBold.Checked = False
                End If

                If fontFam.IsStyleAvailable(FontStyle.Italic) Then
                    btnItalic.Enabled = True
                    btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    btnItalic.Enabled = False
                    btnItalic.Checked = False
                End If

                If fontFam.IsStyleAvailable(FontStyle.Underline) Then
                    btnUnderline.Enabled = True
                    btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    btnUnderline.Enabled = False
                    btnUnderline.Checked = False
                End If

                If fontFam.IsStyleAvailable(FontStyle.Strikeout) Then
                    btnStrikeThrough.Enabled = True
                    btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    btnStrikeThrough.Enabled = False
                    btnStrikeThrough.Checked = False
                End If

                fontFam.Dispose()

            Else
                btnBold.Checked = False
                btnItalic.Checked = False
                btnUnderline.Checked = False
                btnStrikeThrough.Checked = False

            End If

            'línea busca erro se tudo seleccionado - ctrl + A - there is an error on keyboard events
            If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then

                ' Skipped when nearly all the text is selected, for example a selection of 99 or
                ' 100 characters in a 100-character text. Pixel indents are divided by
                ' DotsPerMillimeter to get ruler units.
                rulerDoc.LeftIndent = ((rtfDoc.SelectionIndent) / rulerDoc.DotsPerMillimeter)
                ' The ruler holds the hanging marker as an absolute position while the editor
                ' holds it relative to the left indent. With 4 dots per millimetre, an indent of
                ' 40 and a hanging indent of -20 become LeftIndent 10 and LeftHangingIndent 5.
                rulerDoc.LeftHangingIndent = CInt((rtfDoc.SelectionHangingIndent) / rulerDoc.DotsPerMillimeter) + _
                rulerDoc.LeftIndent
                rulerDoc.RightIndent = (rtfDoc.SelectionRightIndent) / rulerDoc.DotsPerMillimeter

            End If

            ' Only Bullet, Numbered and Custom check a button. The other listed types
            ' uncheck both, and types not listed leave the buttons as they were.
            Select Case rtfDoc.SelectionListType.Type

                Case ExtendedRichTextBox.ParaListStyle.ListType.None
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerLetter
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperLetter
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.LowerRoman
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    btnNumberedList.Checked = False
                    btnBulletedList.Checked = True

                Case ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False

                Case ExtendedRichTextBox.ParaListStyle.ListType.Custom
                    btnNumberedList.Checked = True
                    btnBulletedList.Checked = False

            End Select

            ' Any error in this handler is swallowed, and every update after the failing step is
            ' skipped for this selection change.
            rtfDoc.UpdateObjects()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            ' Ruler units are multiplied back by DotsPerMillimeter to get pixels for the
            ' paragraph.
            rtfDoc.SelectionRightIndent = rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter

        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            ' Moving the left marker also rewrites the hanging indent, because the editor keeps it
            ' relative to the left indent. With 4 dots per millimetre, LeftHangingIndent 5 and
            ' LeftIndent 10 give 20 - 40 = -20, which keeps the hanging marker at its absolute
            ' place.
            rtfDoc.SelectionIndent = rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(
                rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            ' Same relative conversion as above, but only the hanging indent changes.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(
                rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        ' Both markers are applied at once. Unlike the other ruler handlers there is no Try here,
        ' so an exception leaves this handler.
        rtfDoc.SelectionIndent = rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(
                rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub

    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles corTexto.Click
        Try
            ' GetColor receives the selection's current colour, and the result is written through
            ' SelectionColor2. If GetColor fails, the selection keeps its colour.
            rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
        Try
            ' Same as the text colour, but for the highlight behind the selected text.
            rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        ' Only the underline style is set. Turning underline on is left to the underline button.
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub

End Class
