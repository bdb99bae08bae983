' Implements the toolbar, menu and context-menu commands of the mDocs form: sorting types and
' titles, defragmenting the record store, opening another database folder, clipboard and undo
' actions, character and paragraph formatting of rtfDoc, and exporting or importing a document
' type as a zip. Handlers that touch the store use stopCmd as a reentry guard, call chkChgs before
' acting, and then refresh the view through getTip or getTit and cboFirstListTips and
' cboFirstListTits. yStopCBOs is raised while rtfDoc is changed from code, so the font combos and
' the mouse-up handler return at once. Export builds a scratch DataBase folder under pathApl and
' zips it; import unzips into pathApl, and doImp reads that same folder and then deletes it.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.IO.Compression
Imports System.Drawing.Printing
Imports System.Windows.Forms.SystemInformation
Imports System.Management
Imports GreatMark

Partial Public Class mDocs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the type records through doDoc, then reloads the current type and rebuilds both combo
    ''' lists so they show the new order. While stopCmd is True a second click is ignored; the flag
    ''' is passed on to doDoc.sortTips and this handler never clears it itself.
    ''' </summary>
    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles sortTips.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' The wait cursor is set only around the sort itself, because the reload calls that follow
        ' it are fast.
        doDoc.sortTips(udtDoc.hdlTip, udtDoc.totTips, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    Private Sub sortTits_Click(sender As Object, e As EventArgs) Handles sortTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        chkChgs()
        Cursor.Current = Cursors.WaitCursor
        ' Title sorting is limited to the current type, using totalTitsInTip and firstTit as its
        ' range, and then getTit reloads the current title.
        doDoc.sortTits(udtDoc.hdlTit, udtDoc.totalTitsInTip, udtDoc.firstTit, stopCmd)
        Cursor.Current = Cursors.Default
        getTit()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Switches to another database folder and reloads it. If the folder dialog is cancelled,
    ''' pathPasta returns Nothing and the open document is left as it was.
    ''' </summary>
    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) Handles abrirDataBase.Click
        chkChgs()
        gsFindText = pathPasta(udtDoc.path)
        If gsFindText = Nothing Then Exit Sub
        ' closeDoc runs before udtDoc.path is overwritten, so the current document is closed under
        ' its old path. The new folder is then stored in the settings before load_Docs and
        ' iniLoadDoc run.
        closeDoc()
        udtDoc.path = gsFindText
        My.Settings.locOutraPastaDoc = udtDoc.path
        cxLogin.load_Docs()
        iniLoadDoc()
    End Sub

    ''' <summary>
    ''' Runs the defragmentation with ynRemoverRec False, which skips the confirmation prompt in
    ''' DefragRegistros.
    ''' </summary>
    Private Sub noRemoverRec_Click(sender As Object, e As EventArgs) Handles noRemoverRec.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        ynRemoverRec = False
        DefragRegistros()
    End Sub

    Private Sub yesRemoveRec_Click(sender As Object, e As EventArgs) Handles yesRemoveRec.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        ynRemoverRec = True
        ' Snapshot of the title count before removal, compared in DefragRegistros to detect that
        ' records were dropped.
        posFind = udtDoc.totTits
        DefragRegistros()
    End Sub

    ''' <summary>
    ''' Rebuilds the type, title and RTF stores through doDoc.totalTipsDefrag. When records are
    ''' being removed, the user is asked first; on No the reentry guard is cleared and nothing is
    ''' changed.
    ''' </summary>
    Private Sub DefragRegistros()
        If ynRemoverRec Then
            ' The result of msgBox_Desfra is kept in gintfilterIndex and compared against
            ' MsgBoxResult.No.
            gintfilterIndex = msgBox_Desfra()
            If gintfilterIndex = MsgBoxResult.No Then stopCmd = False : Exit Sub
        End If
        ' chkChgs runs before the stores are rewritten, so pending edits are handled against the
        ' layout they were made in.
        chkChgs()
        ' This uses the form's UseWaitCursor, unlike the Cursor.Current calls in the other
        ' handlers.
        UseWaitCursor = True
        doDoc.totalTipsDefrag(udtDoc.path, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.totTips, udtDoc.totTits, ynRemoverRec, stopCmd)
        UseWaitCursor = False
        ' posFind holds the title count from before the defrag, set in yesRemoveRec. If records
        ' were removed, the count shrank, so the current type is clamped and the lists are
        ' rebuilt. Example: totTips now 8, atualTip 9 becomes 8.
        If posFind > udtDoc.totTits Then
            If udtDoc.atualTip > udtDoc.totTips Then udtDoc.atualTip = udtDoc.totTips
            mMDIParent.my_Estatisticas()
            cboFirstListTips()
            cboFirstListTits()
        End If
        getTip()
    End Sub

    ''' <summary>
    ''' Clears the pending add-type, add-title and text-changed flags together.
    ''' </summary>
    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub

    ''' <summary>
    ''' Empties the title box and rtfDoc and resets the ruler, indents and tabs to zero, then
    ''' restores the saved colours. yStopCBOs is held True throughout so the formatting handlers
    ''' ignore the changes.
    ''' </summary>
    Private Sub clearDocs()
        yStopCBOs = True
        TextTit.Text = Nothing
        rtfDoc.Rtf = Nothing
        ' The caret is placed at position 0 with no selection, so the Selection* resets below
        ' apply to the start of the empty text.
        rtfDoc.Select(0, 0)
        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0
        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0
        ' Ruler tabs and rtfDoc tabs are both cleared, so the two stay in agreement.
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
        rtfDoc.BackColor = My.Settings.rtfDoc_BackColor
        rtfDoc.ForeColor = My.Settings.rtfDoc_ForeColor
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Shows the position among the types as two labels. For example, atualTip 3 and totTips 12
    ''' give "3" and "de 12".
    ''' </summary>
    Private Sub getLabelsTip()
        numTip.Text = udtDoc.atualTip
        totTips.Text = "de " & udtDoc.totTips
    End Sub

    ''' <summary>
    ''' Same as getLabelsTip but for the title position inside the current type, out of
    ''' totalTitsInTip.
    ''' </summary>
    Private Sub getLabelsTit()
        numTitInTits.Text = udtDoc.numTitInTits
        totTits.Text = "de " & udtDoc.totalTitsInTip
    End Sub

    ''' <summary>
    ''' One handler serves all three editors and only raises ynTextChg. The flag is cleared again in
    ''' putAllFlagsFalse.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles TextTip.TextChanged, TextTit.TextChanged, rtfDoc.TextChanged
        ynTextChg = True
    End Sub

    ''' <summary>
    ''' index_filter is passed to both calls, so the filter chosen in the open dialog decides how
    ''' OpenFilterIndexInPrevio handles the file.
    ''' </summary>
    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        OpenFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        dialogPrint(rtfDoc)
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click
        pageSetup(rtfDoc)
    End Sub

    ''' <summary>
    ''' Acts only on the editor that has focus, checked in the order type box, title box, rtfDoc; if
    ''' none of them is focused, nothing happens.
    ''' </summary>
    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        If TextTip.Focused Then
            TextTip.SelectAll()
        ElseIf TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf rtfDoc.Focused Then
            ' Selecting all in rtfDoc is wrapped in yStopCBOs so the selection change does not
            ' reach the font combos.
            yStopCBOs = True
            rtfDoc.SelectAll()
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' selectionInRtfs is given rtfDoc and the shared cxLogin.rtfTmp before the preview window
    ''' opens through mMDIParent.myPrevio.
    ''' </summary>
    Private Sub bEditarDocs_Click(sender As Object, e As EventArgs) Handles bEditarDocs.Click
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        mMDIParent.myPrevio()
    End Sub

    ''' <summary>
    ''' The plain text boxes are cut only when they have a selection, while rtfDoc.Cut is called
    ''' without that check.
    ''' </summary>
    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, mnuContextCut.Click
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then TextTit.Cut()
        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then TextTip.Cut()
        ElseIf rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Cut()
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Copying goes through copyText or copyRTF instead of the controls' own Copy, and only when
    ''' something is selected.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        If TextTit.Focused Then
            If TextTit.SelectionLength > 0 Then copyText(TextTit)
        ElseIf TextTip.Focused Then
            If TextTip.SelectionLength > 0 Then copyText(TextTip)
        ElseIf rtfDoc.Focused Then
            If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)
        End If
    End Sub

    ''' <summary>
    ''' Only runs chkChgs under the reentry guard, then clears the guard.
    ''' </summary>
    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) Handles bAtualizarRec.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()

        stopCmd = False
    End Sub

    ''' <summary>
    ''' Toggles the visibility of the find-and-replace group.
    ''' </summary>
    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub

    ''' <summary>
    ''' Undo and redo act only on rtfDoc, and only when it has focus.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        If rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Undo()
            yStopCBOs = False
        End If
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        If rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Redo()
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the font name and size from the two combos to the selection. It skips any change
    ''' raised while yStopCBOs is set, and any change raised when the combo lacks focus, which means
    ''' only a user's pick is applied.
    ''' </summary>
    Private Sub cboFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontName.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        Try
            If cboFontName.Focused = False Then Exit Sub
            ' The size text must parse as a whole number. For example, "12" gives a 12-point font,
            ' while "10.5" makes Convert.ToInt32 throw, and the empty Catch then leaves the
            ' selection unchanged.
            rtfDoc.SelectionFont2 = _
           New Font(Me.cboFontName.Text, Convert.ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the name combo handler, reading both combos again so that name and size are applied
    ''' together.
    ''' </summary>
    Private Sub cboFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        If yStopCBOs Then Exit Sub
        Try
            If cboFontSize.Focused = False Then Exit Sub
            rtfDoc.SelectionFont2 = _
            New Font(Me.cboFontName.Text, Convert.ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toggles bold on the selection from its current state, not from the button. The whole
    ''' CharStyle is read, only Bold is flipped, and the style is written back, so the other flags
    ''' from the read are kept. btnBold.Checked is set to match.
    ''' </summary>
    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
        yStopCBOs = True
        Try
            If rtfDoc.SelectionCharStyle.Bold Then
                btnBold.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = False : rtfDoc.SelectionCharStyle = cs
            Else
                btnBold.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = True : rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Same read-flip-write toggle as bold, applied to italic.
    ''' </summary>
    Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles btnItalic.Click
        Try
            If rtfDoc.SelectionCharStyle.Italic Then
                btnItalic.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = False : rtfDoc.SelectionCharStyle = cs
            Else
                btnItalic.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = True : rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle pattern applied to strikeout.
    ''' </summary>
    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
        Try
            If rtfDoc.SelectionCharStyle.Strikeout Then
                btnStrikeThrough.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = False : rtfDoc.SelectionCharStyle = cs
            Else
                btnStrikeThrough.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = True : rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The four alignment buttons act as a radio group: each handler sets the paragraph alignment
    ''' and checks only its own button.
    ''' </summary>
    Private Sub bAlignLeft_Click(sender As Object, e As EventArgs) Handles bAlignLeft.Click
        rtfDoc.SelectionAlignment = _
      caSharp.ExtendedRichTextBox.RichTextAlign.Left
        bAlignLeft.Checked = True
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = _
      caSharp.ExtendedRichTextBox.RichTextAlign.Center
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = True
        bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = _
      caSharp.ExtendedRichTextBox.RichTextAlign.Right
        bAlignLeft.Checked = False
        bAlignRight.Checked = True
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
        rtfDoc.SelectionAlignment = _
      caSharp.ExtendedRichTextBox.RichTextAlign.Justify
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = True
    End Sub

    ''' <summary>
    ''' Whether the list is removed or added depends on btnNumberedList.Checked, not on the
    ''' paragraph's current format.
    ''' </summary>
    Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) Handles btnNumberedList.Click
        Try
            ' Removal sets the list type to None and unchecks both list buttons; adding a numbered
            ' list unchecks the bullet button, so at most one of the two stays checked.
            If btnNumberedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle()
                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lstStyle

            Else
                btnBulletedList.Checked = False
                btnNumberedList.Checked = True
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle()
                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                rtfDoc.SelectionListType = lstStyle

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bulleted counterpart of btnNumberedList_Click. Its state also comes from the button's
    ''' Checked value.
    ''' </summary>
    Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) Handles btnBulletedList.Click
        Try
            If btnBulletedList.Checked Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle()
                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.ParentheticalDecimal
                rtfDoc.SelectionListType = lstStyle
            Else
                btnBulletedList.Checked = True
                btnNumberedList.Checked = False
                Dim lstStyle As New caSharp.ExtendedRichTextBox.ParaListStyle()
                lstStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                lstStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lstStyle
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pastes into whichever editor has focus. rtfDoc is wrapped in yStopCBOs like the other
    ''' programmatic changes to it.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        If TextTip.Focused Then
            TextTip.Paste()
        ElseIf TextTit.Focused Then
            TextTit.Paste()
        ElseIf rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Paste()
            yStopCBOs = False
        End If
    End Sub

    ''' <summary>
    ''' Same read-flip-write toggle as bold, applied to underline.
    ''' </summary>
    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) Handles btnUnderline.Click
        Try
            If rtfDoc.SelectionCharStyle.Underline Then
                btnUnderline.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = False : rtfDoc.SelectionCharStyle = cs
            Else
                btnUnderline.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = True : rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' GetColor is given the selection's current colour and its result is applied through
    ''' SelectionColor2; any exception leaves the colour unchanged.
    ''' </summary>
    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles corTexto.Click
        Try : rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor) : Catch ex As Exception : End Try
    End Sub

    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
        ' Same as corTexto_Click, but for the highlight colour through SelectionBackColor2.
        Try : rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor) : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' The two underline style items set only the style; they do not turn underline on or off.
    ''' </summary>
    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub

    ''' <summary>
    ''' Saves a new default text colour in the settings and applies it to the whole control,
    ''' starting from the selection's colour.
    ''' </summary>
    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
        Try
            My.Settings.rtfDoc_ForeColor = GetColor(rtfDoc.SelectionColor)
            ' Black is assigned first, so ForeColor changes at least once even when the chosen
            ' colour equals the current one.
            rtfDoc.ForeColor = Color.Black
            rtfDoc.ForeColor = My.Settings.rtfDoc_ForeColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves a new default background colour, starting from the control's current BackColor, and
    ''' applies it.
    ''' </summary>
    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
        Try
            My.Settings.rtfDoc_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfDoc_BackColor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ynWrapDoc holds the word-wrap choice. The two menu items are kept mutually exclusive, and
    ''' putsWrapDoc copies the choice to rtfDoc.
    ''' </summary>
    Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click
        ynWrapDoc = True
        WordWrapTrue.Checked = True
        WordWrapFalse.Checked = False
        putsWrapDoc()
    End Sub

    Private Sub WordWrapFalse_Click(sender As Object, e As EventArgs) Handles WordWrapFalse.Click
        ynWrapDoc = False
        WordWrapTrue.Checked = False
        WordWrapFalse.Checked = True
        putsWrapDoc()
    End Sub

    Private Sub putsWrapDoc()
        rtfDoc.WordWrap = ynWrapDoc
    End Sub

    ''' <summary>
    ''' Fills cxLogin.rtfTmp from rtfDoc in the same way as bEditarDocs_Click, then passes it to the
    ''' save dialog for RTF, TXT or GZ.
    ''' </summary>
    Private Sub salvarComprimindo_Click(sender As Object, e As EventArgs) Handles salvarComprimindo.Click
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
    End Sub

    ''' <summary>
    ''' Exports the current type into a chosen folder under the reentry guard. If the dialog is
    ''' cancelled, it skips the export but still clears the guard.
    ''' </summary>
    Private Sub exportarDip_Click(sender As Object, e As EventArgs) Handles exportarDip.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        ' gsFindText is shared scratch storage for the chosen folder path.
        gsFindText = pathPasta(udtDoc.path)
        If gsFindText <> Nothing Then toExportar(gsFindText)

        stopCmd = False
    End Sub

    Private Sub importarDip_Click(sender As Object, e As EventArgs) Handles importarDip.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()
        gsFindText = strFileNameOpenDlgZip()
        If gsFindText <> Nothing Then toImportar(gsFindText)

        stopCmd = False
    End Sub

    ''' <summary>
    ''' Has doDoc write the current type's records into a scratch folder pathApl\DataBase\, zips
    ''' that folder into path_Out, and deletes the scratch folder whether the zip succeeds or fails.
    ''' </summary>
    Public Sub toExportar(path_Out As String)
        Cursor.Current = Cursors.WaitCursor
        With udt
            ' udt.cboTit is reused here to hold the scratch folder path, not a combo value.
            .cboTit = pathApl & "DataBase\"
            doDoc.doExportar(.cboTit, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.atualTip)
            Cursor.Current = Cursors.Default
            ' The zip name is built from the counts. For example, totalTitsInTip 5 and atualTip 2
            ' give "5 Documento(s) - Tipo 2.zip".
            .pathFile = udtDoc.totalTitsInTip & " Documento(s) - Tipo " & udtDoc.atualTip & ".zip"

            ' The name is appended with no separator, so path_Out must already end in one.
            path_Out &= .pathFile
            Try
                ' includeBaseDirectory is True, so every entry sits under "DataBase\". toImportar
                ' extracts into pathApl and so recreates the same folder that doImp reads.
                ' CreateFromDirectory throws if path_Out already exists, and the scratch folder is
                ' then removed before the early exit below.
                ZipFile.CreateFromDirectory(.cboTit, path_Out, CompressionLevel.Optimal, True)
            Catch ex As Exception
                ' On a failed zip, the scratch folder is removed with errors ignored, and the
                ' success message is skipped.
                MessageBox.Show("Problemas na exportação: " & vbNewLine & ex.Message, My.Application.Info.Title)
                Try : My.Computer.FileSystem.DeleteDirectory(.cboTit, FileIO.DeleteDirectoryOption.DeleteAllContents) : Catch : End Try
                Exit Sub
            End Try

            Try
                ' Cleanup comes before the success message, so an error while deleting the folder
                ' is reported instead of success.
                My.Computer.FileSystem.DeleteDirectory(.cboTit, FileIO.DeleteDirectoryOption.DeleteAllContents)
                MsgBox("Exportação feita com sucesso!", MsgBoxStyle.Exclamation, My.Application.Info.Title)
            Catch ex As Exception
                MessageBox.Show("Problemas: " & vbNewLine & ex.Message, My.Application.Info.Title)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Unzips an exported type into pathApl, which recreates the DataBase folder that doImp reads.
    ''' If extraction fails, the error is shown and doImp is not called.
    ''' </summary>
    Public Sub toImportar(zip_Path As String)
        udt.cboTit = pathApl
        Try
            ' ExtractToDirectory throws when an extracted file already exists, for example a
            ' DataBase folder left over from an earlier run.
            ZipFile.ExtractToDirectory(zip_Path, udt.cboTit)
        Catch ex As Exception
            MessageBox.Show("Problemas na Importação: " & vbNewLine & ex.Message, My.Application.Info.Title)
            Exit Sub
        End Try
        doImp()
    End Sub

    ''' <summary>
    ''' Merges the extracted DataBase folder into the open stores through doDoc.ynImportar, then
    ''' deletes the folder and refreshes the view.
    ''' </summary>
    Private Sub doImp()
        Cursor.Current = Cursors.WaitCursor
        With udt
            .cboTit = pathApl & "DataBase\"
            ' udt.yn starts False, so an exception inside ynImportar leaves it reporting no
            ' import.
            .yn = False
            Try
                .yn = doDoc.ynImportar(.cboTit, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, _
                                                      udtDoc.totTips, udtDoc.totTits)
                If .yn Then
                    ' Only the types label is refreshed here; the title counts are refreshed later
                    ' through getTip and the list rebuilds.
                    totTips.Text = "de " & udtDoc.totTips
                    MsgBox("Importação feita com sucesso: " & vbNewLine & _
                           "um Tipo foi adicionado!", MsgBoxStyle.Exclamation, My.Application.Info.Title)
                End If
            Catch ex As Exception
                MsgBox("Nenhuma Importação!", MsgBoxStyle.Critical, My.Application.Info.Title)
            End Try
            Cursor.Current = Cursors.Default
            Try
                ' The extracted folder is removed on both the success and failure paths, and any
                ' error during removal is ignored.
                My.Computer.FileSystem.DeleteDirectory(.cboTit, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch ex As Exception
            End Try
        End With

        ' The guard is cleared here as well as by importarDip_Click, because doImp runs at the end
        ' of toImportar.
        stopCmd = False
        getTip()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' On a right click over an embedded object, this shows the width taken from the object's
    ''' sizel. The check is skipped while yStopCBOs is set.
    ''' </summary>
    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs Then Exit Sub
        If e.Button = MouseButtons.Right Then
            If rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object _
    OrElse rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject.sizel.Width))
            End If
        End If
    End Sub


End Class
