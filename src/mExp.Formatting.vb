' Handles the toolbar, menu and search controls of a form built around the rich text box rtfDoc:
' character styles, alignment, lists, colors, word wrap, date insertion, printing, and find,
' replace and count. The combo box cboTits shows entries from doExp.displayTip fifty at a time.
' The window is kept by firstTipVisivel and totalTipsVisiveis, which every assignment here keeps
' fifty apart. The flag yStopCBOs is raised while code changes combo boxes or searches, so
' handlers that test it ignore those changes, and stopCmd keeps the paging handlers from
' overlapping. Every search click first calls testarPalavraInteira to rebuild the flags in
' rtfFinds, and lastFind carries the search position from one click to the next.
Imports System.IO.Compression
Imports caSharp

Partial Public Class mExp
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Passes the selection's current background to GetColor and puts the result in
  ''' SelectionBackColor2; any exception is swallowed, so a failure shows no message.
  ''' </summary>
  Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
    Try
      ' Set the font background color
      rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Underline styles apply only to the current selection and do not touch the state of any toolbar
  ''' button.
  ''' </summary>
  Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
    rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
  End Sub
  Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
    rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.Wave
  End Sub
  ''' <summary>
  ''' The chosen color is saved in My.Settings first and then applied to the whole control, not just
  ''' the selection.
  ''' </summary>
  Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
    Try
      ' Set the text color
      My.Settings.rtfExp_ForeColor = GetColor(rtfDoc.SelectionColor)
      ' Black is assigned first, so the second assignment is a change of value whenever the chosen
      ' color is not Black.
      rtfDoc.ForeColor = Color.Black
      rtfDoc.ForeColor = My.Settings.rtfExp_ForeColor
    Catch ex As Exception

    End Try

  End Sub
  ''' <summary>
  ''' The background color is likewise stored in My.Settings and applied to the whole control, with
  ''' the current background passed to GetColor.
  ''' </summary>
  Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
    Try
      ' Set the background color
      My.Settings.rtfExp_BackColor = GetColor(rtfDoc.BackColor)
      rtfDoc.BackColor = My.Settings.rtfExp_BackColor
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Whether to set or clear bold is decided from the selection's style, not from the button, and
  ''' the button's Checked is then set to match the new state.
  ''' </summary>
  Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
    Try
      ' Toggle bold
      If rtfDoc.SelectionCharStyle.Bold Then
        Me.btnBold.Checked = False
        ' The whole style is read, one flag is changed and the style is written back, so the
        ' selection's other flags keep the values read here.
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Bold = False
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      Else
        Me.btnBold.Checked = True
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Bold = True
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      End If
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Copies inicio_BackColor into rtfExp_BackColor, so after the reset the stored setting and the
  ''' control agree.
  ''' </summary>
  Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
    Try
      ' Reinicia as cores de fundo.
      My.Settings.rtfExp_BackColor = My.Settings.inicio_BackColor
      rtfDoc.BackColor = My.Settings.rtfExp_BackColor
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Resets the window to the first page: entries 1 to 50, or fewer when udtExp.totTips is smaller,
  ''' each labelled with its number, "::" and the text from doExp.displayTip, e.g. "3:: " followed
  ''' by the third entry.
  ''' </summary>
  Private Sub cboFirstListTips()
    ' yStopCBOs stays raised while the list is rebuilt, so clearing and selecting do not run
    ' cboTits_SelectedIndexChanged.
    yStopCBOs = True
    cboTits.Items.Clear()
    totalTipsVisiveis = 50
    firstTipVisivel = 0
    atualTipCBO = 1
    For idxJ = 1 To udtExp.totTips
      If idxJ > 50 Then Exit For
      udt.cboTit = doExp.displayTip(udtExp.hdlTip, idxJ)
      udt.cboTit = idxJ & ":: " & udt.cboTit
      cboTits.Items.Add(udt.cboTit)
    Next
    ' Needs at least one entry, since index 0 must exist in the list.
    cboTits.SelectedIndex = 0
    idxSeltTipCbo = cboTits.SelectedIndex
    yStopCBOs = False
  End Sub
  ''' <summary>
  ''' Refills cboTits with the numbers firstTipVisivel + 1 through totalTipsVisiveis, stopping at
  ''' udtExp.totTips; with start 100, window end 150 and 120 entries it lists 101 to 120.
  ''' </summary>
  Private Sub cboRefreshTips()
    yStopCBOs = True
    cboTits.Items.Clear()
    For idxJ = firstTipVisivel + 1 To totalTipsVisiveis
      If idxJ > udtExp.totTips Then Exit For
      udt.cboTit = doExp.displayTip(udtExp.hdlTip, idxJ)
      udt.cboTit = idxJ & ":: " & udt.cboTit
      cboTits.Items.Add(udt.cboTit)
    Next 'idxJ

    ' Keeps the previously selected row where possible: if the old index equals the new count
    ' (e.g. index 20 with 20 rows) the last row is chosen; if the new page is shorter still,
    ' nothing is selected because Clear left the index at -1.
    If cboTits.Items.Count = idxSeltTipCbo Then
      cboTits.SelectedIndex = cboTits.Items.Count - 1
    Else
      If cboTits.Items.Count > idxSeltTipCbo Then
        cboTits.SelectedIndex = idxSeltTipCbo
      End If
    End If

    yStopCBOs = False
  End Sub
  ''' <summary>
  ''' Runs only for a user's choice; a selection made while yStopCBOs or stopCmd is raised returns
  ''' at once.
  ''' </summary>
  Private Sub cboTits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTits.SelectedIndexChanged
    If stopCmd Then Exit Sub
    If yStopCBOs Then Exit Sub

    ' The chosen index is held in udt.SelectedIndex across chkChgs and put back into the combo box
    ' afterwards, with yStopCBOs raised so that assignment does not re-enter this handler.
    udt.SelectedIndex = cboTits.SelectedIndex
    stopCmd = True
    chkChgs()
    yStopCBOs = True

    cboTits.SelectedIndex = udt.SelectedIndex
    ' Turns the row into an absolute entry number; since the window start is always
    ' totalTipsVisiveis - 50, row 4 with window end 100 gives 4 + 1 + 50 = 55.
    atualTipCBO = cboTits.SelectedIndex + 1 + totalTipsVisiveis - 50
    udtExp.atualTip = atualTipCBO
    idxSeltTipCbo = cboTits.SelectedIndex
    stopCmd = False
    getTip()
  End Sub
  ''' <summary>
  ''' Moves the window back fifty entries, wrapping from the first page to the last one.
  ''' </summary>
  Private Sub UpTits_Click(sender As Object, e As EventArgs) Handles UpTits.Click
    If stopCmd Then Exit Sub
    stopCmd = True
    chkChgs()
    ' With 50 entries or fewer there is a single page, so the list is not rebuilt and only the
    ' selection is reset.
    If udtExp.totTips >= 51 Then
      firstTipVisivel = totalTipsVisiveis - 100
      totalTipsVisiveis -= 50

      ' Wrap case: with 120 entries, stepping back from 1..50 gives window end 0, so the start
      ' becomes 120 - 20 = 100 and the page shows 101..120; with exactly 100 entries the start
      ' would equal the total, so it drops to 50 and shows 51..100.
      If totalTipsVisiveis < 1 Then
        firstTipVisivel = udtExp.totTips - udtExp.totTips Mod 50
        totalTipsVisiveis = firstTipVisivel + 50
        If firstTipVisivel = udtExp.totTips Then
          totalTipsVisiveis -= 50
          firstTipVisivel -= 50
        End If
      End If

      cboRefreshTips()
    End If

    yStopCBOs = True

    ' The first row is selected with yStopCBOs raised, so the selection handler does not run and
    ' udtExp.atualTip keeps its old value until the user picks a row.
    cboTits.SelectedIndex = 0
    idxSeltTipCbo = cboTits.SelectedIndex
    yStopCBOs = False
    stopCmd = False
  End Sub
  ''' <summary>
  ''' Advances the window by fifty entries; once the new start reaches udtExp.totTips, e.g. start
  ''' 150 with 120 entries, it wraps back to 1..50.
  ''' </summary>
  Private Sub downTits_Click(sender As Object, e As EventArgs) Handles downTits.Click
    If stopCmd Then Exit Sub
    stopCmd = True
    chkChgs()
    If udtExp.totTips >= 51 Then
      firstTipVisivel = totalTipsVisiveis
      totalTipsVisiveis += 50
      If firstTipVisivel >= udtExp.totTips Then
        firstTipVisivel = 0
        totalTipsVisiveis = 50
      End If

      cboRefreshTips()
    End If

    yStopCBOs = True

    cboTits.SelectedIndex = 0
    idxSeltTipCbo = cboTits.SelectedIndex
    yStopCBOs = False

    stopCmd = False
  End Sub

  ''' <summary>
  ''' Same read, change and write of the selection's style as btnBold_Click, here for italics; the
  ''' underline and strikethrough handlers below follow the same pattern.
  ''' </summary>
  Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles btnItalic.Click
    Try
      ' Toggle italics
      If rtfDoc.SelectionCharStyle.Italic Then
        Me.btnItalic.Checked = False
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Italic = False
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      Else
        Me.btnItalic.Checked = True
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Italic = True
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      End If
    Catch ex As Exception

    End Try
  End Sub
  Private Sub btnUnderline_Click(sender As Object, e As EventArgs) Handles btnUnderline.Click
    Try
      ' Toggle underline
      If rtfDoc.SelectionCharStyle.Underline Then
        Me.btnUnderline.Checked = False
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Underline = False
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      Else
        Me.btnUnderline.Checked = True
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Underline = True
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      End If
    Catch ex As Exception

    End Try
  End Sub
  Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
    Try
      ' Toggle StrikeThrough
      If rtfDoc.SelectionCharStyle.Strikeout Then
        Me.btnStrikeThrough.Checked = False
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Strikeout = False
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      Else
        Me.btnStrikeThrough.Checked = True
        Dim charSt As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
        charSt.Strikeout = True
        rtfDoc.SelectionCharStyle = charSt
        charSt = Nothing
      End If
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Each alignment handler sets the selection's paragraph alignment and checks only its own
  ''' button, so the four buttons behave as a single choice.
  ''' </summary>
  Private Sub bAlignLeft_Click(sender As Object, e As EventArgs) Handles bAlignLeft.Click
    rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left
    Me.bAlignLeft.Checked = True
    Me.bAlignRight.Checked = False
    Me.bAlignCenter.Checked = False
    Me.bJustify.Checked = False
  End Sub
  Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) Handles bAlignCenter.Click
    rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center
    Me.bAlignLeft.Checked = False
    Me.bAlignRight.Checked = False
    Me.bAlignCenter.Checked = True
    Me.bJustify.Checked = False
  End Sub
  Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
    rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
    Me.bAlignLeft.Checked = False
    Me.bAlignRight.Checked = True
    Me.bAlignCenter.Checked = False
    Me.bJustify.Checked = False
  End Sub
  Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
    rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify
    Me.bAlignLeft.Checked = False
    Me.bAlignRight.Checked = False
    Me.bAlignCenter.Checked = False
    Me.bJustify.Checked = True
  End Sub
  ''' <summary>
  ''' Unlike the character buttons, the list toggles decide from their own Checked state rather than
  ''' from the selection, and both list buttons are updated because a paragraph holds one list type
  ''' at a time.
  ''' </summary>
  Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) Handles btnNumberedList.Click
    Try
      ' Toggle Numbered lists
      If Me.btnNumberedList.Checked Then
        Me.btnBulletedList.Checked = False
        Me.btnNumberedList.Checked = False
        Dim listStyle As New caSharp.ExtendedRichTextBox.ParaListStyle
        listStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        listStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        rtfDoc.SelectionListType = listStyle
      Else
        Me.btnBulletedList.Checked = False
        Me.btnNumberedList.Checked = True
        Dim listStyle As New caSharp.ExtendedRichTextBox.ParaListStyle
        listStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Numbered
        listStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
        rtfDoc.SelectionListType = listStyle
      End If
    Catch ex As Exception

    End Try
  End Sub
  Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) Handles btnBulletedList.Click
    Try
      ' Toggle Bulleted lists
      If Me.btnBulletedList.Checked Then
        Me.btnBulletedList.Checked = False
        Me.btnNumberedList.Checked = False
        Dim listStyle As New caSharp.ExtendedRichTextBox.ParaListStyle
        listStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        listStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
        rtfDoc.SelectionListType = listStyle
      Else
        Me.btnBulletedList.Checked = True
        Me.btnNumberedList.Checked = False
        Dim listStyle As New caSharp.ExtendedRichTextBox.ParaListStyle
        listStyle.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.Bullet
        listStyle.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        rtfDoc.SelectionListType = listStyle
      End If
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' ynWrapDoc holds the chosen wrap state and putsWrapDoc applies it, so the two menu items stay
  ''' mutually exclusive and the state can be reapplied from the field.
  ''' </summary>
  Private Sub WordWrapTrue_Click(sender As Object, e As EventArgs) Handles WordWrapTrue.Click
    ynWrapDoc = True
    WordWrapTrue.Checked = True
    WordWrapFalse.Checked = False
    putsWrapDoc()
  End Sub
  Private Sub putsWrapDoc()
    rtfDoc.WordWrap = ynWrapDoc
  End Sub
  Private Sub WordWrapFalse_Click(sender As Object, e As EventArgs) Handles WordWrapFalse.Click
    ynWrapDoc = False
    WordWrapTrue.Checked = False
    WordWrapFalse.Checked = True
    putsWrapDoc()
  End Sub
  ''' <summary>
  ''' The save works on cxLogin.rtfTmp, so the content is first passed there by selectionInRtfs.
  ''' </summary>
  Private Sub salvarComprimindo_Click(sender As Object, e As EventArgs) Handles salvarComprimindo.Click
    selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
    save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
  End Sub
  ''' <summary>
  ''' The list is rebuilt each time the menu opens, so every entry shows the current time in one of
  ''' the standard .NET date and time formats for the current culture; row 0 is a prompt.
  ''' </summary>
  Private Sub mnuInsertDateTime_DropDownOpening(sender As Object, e As EventArgs) Handles mnuInsertDateTime.DropDownOpening
    cmbDateTimeFormats.Items.Clear()
    cmbDateTimeFormats.Items.Add("Selecione o formato")
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("D"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("f"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("F"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("g"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("G"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("m"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("t"))
    cmbDateTimeFormats.Items.Add(DateTime.Now.ToString("T"))
    ' Selecting the prompt raises SelectedIndexChanged, which returns at once for row 0.
    cmbDateTimeFormats.SelectedIndex = 0
  End Sub
  Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
    If yStopCBOs Then Exit Sub
    If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
    ' Replaces the selection, or inserts at the caret, with the chosen text plus a trailing space,
    ' then closes the menu.
    rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
    mnuInsert.DropDown.Close()
  End Sub

  Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
    cxLogin.rtfTmp.Rtf = vbNullString
    mMDIParent.myPrevio()
  End Sub
  Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
    pathDoFile = strFileNameOpenDlg4Types(index_filter)
    openFilterIndexInPrevio(index_filter, pathDoFile)
  End Sub
  Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
    dialogPrint(rtfDoc)
  End Sub
  Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click
    pageSetup(rtfDoc)
  End Sub
  ''' <summary>
  ''' Copies the find and replace boxes into gsFindText and gsReplaceText, and adds each non-empty
  ''' one to its combo box history through addCobs.
  ''' </summary>
  Private Sub addPesquisas()
    gsFindText = cboTxtEncontrar.Text
    gsReplaceText = cboTxtSubstitui.Text
    If gsFindText <> vbNullString Then addCobs(cboTxtEncontrar, gsFindText)
    If gsReplaceText <> vbNullString Then addCobs(cboTxtSubstitui, gsReplaceText)
  End Sub
  ''' <summary>
  ''' Replaces the next match, or every match when gyReplaceAll is set, starting from lastFind and
  ''' counting replacements in idxJ.
  ''' </summary>
  Private Sub FindAndReplace()
    idxJ = 0
    If lastFind < 0 Then lastFind = 0
    ' lastFind is aligned to the caret: moved back to it when past it, one beyond it when before
    ' it, and to 0 when past the text. After a replacement the caret sits at the end of the
    ' inserted text, which equals lastFind, so repeated clicks continue where the last one
    ' stopped.
    If lastFind > rtfDoc.SelectionStart Then
      lastFind = rtfDoc.SelectionStart
    End If
    If lastFind < rtfDoc.SelectionStart Then
      lastFind = rtfDoc.SelectionStart + 1
    End If
    If lastFind > rtfDoc.TextLength Then
      lastFind = 0
    End If
    If gyReplaceAll Then
      ' The text length at loop start caps the number of passes, and lastFind is advanced past
      ' each inserted text, so replacing "a" with "aa" never matches its own output.
      For idxI As Integer = 1 To rtfDoc.TextLength
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
          rtfDoc.Select(lastFind, gsFindText.Length)
          rtfDoc.SelectedText = gsReplaceText
          lastFind += gsReplaceText.Length
          idxJ += 1
        Else
          Exit For
        End If
      Next idxI
    ElseIf Not gyReplaceAll Then
      lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
      If lastFind >= 0 Then
        rtfDoc.Select(lastFind, gsFindText.Length)
        rtfDoc.SelectedText = gsReplaceText
        rtfDoc.Focus()
        lastFind += gsReplaceText.Length
      End If
    End If

    ' The summary appears only once Find reports no further match, so a single replace that finds
    ' nothing shows a count of 0.
    If lastFind = -1 Then 'finished
      rtfDoc.SelectionStart = 0
      MsgBox(idxJ & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
    End If

  End Sub
  ''' <summary>
  ''' Counts non-overlapping matches from the start of the text and reports them together with the
  ''' text length.
  ''' </summary>
  Private Sub FindOcorrencias()
    idxJ = 0
    lastFind = 0

    udt.start = rtfDoc.TextLength
    For idxI As Integer = 1 To udt.start
      lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
      If lastFind >= 0 Then
        idxJ += 1
        ' The next search starts at the end of the match. A 3-character match at 5
        ' resumes at 8, so a match beginning at 8 is counted.
        lastFind += gsFindText.Length '2016/02/03:atualizado
        If lastFind > udt.start Then Exit For
      Else
        Exit For
      End If
    Next idxI

    ' With empty text the loop never runs, lastFind stays 0 and idxJ is 0, so no message is shown.
    If lastFind = -1 Or idxJ > 0 Then  'finished
      rtfDoc.SelectionStart = 0
      MsgBox("Ocorrência(s): " & idxJ & vbCrLf & "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
    End If

  End Sub

  ''' <summary>
  ''' Selects the next match without changing the text, starting from lastFind aligned to the caret
  ''' as in FindAndReplace, except that a lastFind ahead of the caret moves to one past it.
  ''' </summary>
  Private Sub FindNotReplace()
    If lastFind < 0 Then lastFind = 0
    ' After a match lastFind is its end while the selection starts at the match, so the next
    ' search begins one character after the match start; in "aaa" a search for "aa" finds 0 and
    ' then 1.
    If lastFind > rtfDoc.SelectionStart Then
      lastFind = rtfDoc.SelectionStart + 1
    End If
    If lastFind < rtfDoc.SelectionStart Then
      lastFind = rtfDoc.SelectionStart + 1
    End If
    If lastFind > rtfDoc.TextLength Then
      lastFind = 0
    End If

    lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
    If lastFind >= 0 Then
      rtfDoc.Select(lastFind, gsFindText.Length)
      lastFind += gsFindText.Length
      rtfDoc.Focus()
    End If

    ' When no further match exists the caret returns to 0, and lastFind, now -1, is reset to 0 on
    ' the next click, so the search starts over.
    If lastFind = -1 Then 'finished
      rtfDoc.SelectionStart = 0
      msgFinalEncontrar()
    End If

  End Sub
  ''' <summary>
  ''' Each search button rebuilds the options with testarPalavraInteira, then runs its search with
  ''' yStopCBOs raised and a wait cursor shown.
  ''' </summary>
  Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click
    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    testarPalavraInteira()
    yStopCBOs = True
    FindNotReplace()
    yStopCBOs = False
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub
  Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click
    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    testarPalavraInteira()
    gyReplaceAll = False
    yStopCBOs = True
    FindAndReplace()
    yStopCBOs = False
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub
  Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click
    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    testarPalavraInteira()
    gyReplaceAll = True
    yStopCBOs = True
    FindAndReplace()
    yStopCBOs = False
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub
  Private Sub contarMatch_Click(sender As Object, e As EventArgs) Handles contarMatch.Click
    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    testarPalavraInteira()
    yStopCBOs = True
    FindOcorrencias()
    yStopCBOs = False
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub
  ''' <summary>
  ''' The four branches amount to gyMatchCase = yesDiferenciar.Checked and gyWholeWord =
  ''' yesPalavraInteira.Checked.
  ''' </summary>
  Private Sub testarPalavraInteira()
    addPesquisas()
    If yesDiferenciar.Checked Then
      If yesPalavraInteira.Checked Then
        gyMatchCase = True
        gyWholeWord = True
      Else
        gyMatchCase = True
        gyWholeWord = False
      End If
    Else
      If yesPalavraInteira.Checked Then
        gyMatchCase = False
        gyWholeWord = True
      Else
        gyMatchCase = False
        gyWholeWord = False
      End If
    End If
    Match_Case()
  End Sub
  ''' <summary>
  ''' NoHighlight is always included because the callers select each match themselves with Select.
  ''' </summary>
  Private Sub Match_Case()
    rtfFinds = RichTextBoxFinds.None
    If gyMatchCase Then
      rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
    End If
    If gyWholeWord Then
      rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
    End If
    rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
  End Sub
  Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
    myGroupBox.Visible = Not myGroupBox.Visible
  End Sub
  ''' <summary>
  ''' Shared by the toolbar and the context menu, and acts only while rtfDoc has focus.
  ''' </summary>
  Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
    yStopCBOs = True
    If rtfDoc.Focused Then rtfDoc.Undo()
    yStopCBOs = False
  End Sub
  Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
    yStopCBOs = True
    If rtfDoc.Focused Then rtfDoc.Redo()
    yStopCBOs = False
  End Sub

End Class
