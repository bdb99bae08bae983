' Runs a rich-text preview and editing window: rtfDoc holds the document, rulerDoc shows its
' indents and tabs, and the toolbar buttons and combo boxes change the formatting of the current
' selection. Formatting handlers write to the selection, while rtfDoc_SelectionChanged reads the
' selection back and sets the buttons, font boxes, ruler and list toggles to match. The shared
' flag yStopCBOs is held True during load, close and edits the code makes itself, so selection,
' key, mouse and combo events are ignored while the selection moves under program control. Find,
' replace and count share lastFind as the position where the next search begins, and
' testarPalavraInteira builds the search flags before each run. Documents can also be saved and
' opened password-encoded through eModule, and decoded text is accepted only when it begins with
' an RTF header.
Option Explicit On
Imports caSharp
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports GreatMark
Imports caBasic
Imports System.Convert
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Public Class mPrevio
    ''' <summary>
    ''' Counts matches found or replacements made during one find, count or replace run; reset to 0
    ''' at the start of each run.
    ''' </summary>
    Private idxJ As Integer = 0
    ''' <summary>
    ''' Loop variable for the search loops; its value is not read after a loop ends.
    ''' </summary>
    Private idxI As Integer = 0
    ''' <summary>
    ''' Position in rtfDoc where the next search starts; it is -1 after a search that found nothing,
    ''' which the next search turns back into 0.
    ''' </summary>
    Private lastFind As Integer = 0
    ''' <summary>
    ''' Filter index handed to the open-file routines in eModule; set to 5 after a CryptPlus file is
    ''' opened, so the next Open uses that value.
    ''' </summary>
    Private index_filter As Integer = 0
    Private pathDoFile As String = Nothing
    ''' <summary>
    ''' Word-wrap choice applied by putsWrapDoc; starts True to match the WordWrapTrue check set in
    ''' Load.
    ''' </summary>
    Private ynWrapDoc As Boolean = True
    Private ynCrypt As Boolean = False

    Private sTit, strSearch As String

    ''' <summary>
    ''' Encoded document text produced by cmdCifrando and passed to the save routine.
    ''' </summary>
    Private strEncrypted_Plus As String = Nothing
    ''' <summary>
    ''' Guard flag: while True, the selection, key, mouse and combo handlers return at once. It
    ''' starts True so that combo changes made during Load are ignored, and Load sets it to False at
    ''' the end.
    ''' </summary>
    Private yStopCBOs As Boolean = True

    ''' <summary>
    ''' Fills the whole toolbar with a vertical gradient, light gray at the top fading to white at
    ''' the bottom; the brush is disposed after each paint.
    ''' </summary>
    Private Sub ToolStrip_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip.Paint
        Dim canvas As Graphics = e.Graphics
        Dim rectangle As New Rectangle(0, 0, Me.ToolStrip.Width, Me.ToolStrip.Height)
        Dim linearGradientBrush As New LinearGradientBrush(rectangle,
          Color.LightGray, Color.White, LinearGradientMode.Vertical)
        canvas.FillRectangle(linearGradientBrush, rectangle)
        linearGradientBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Sets the guard first so that clearing the text does not run the selection handler on a
    ''' closing form.
    ''' </summary>
    Private Sub mPrevio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        yStopCBOs = True
        ' When the window is minimized its Size and Location are not the normal ones, so
        ' RestoreBounds is saved instead; Load reads these same settings back.
        My.Settings.sizePrev = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
        My.Settings.locPrev = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        ' Clears the document content as the form closes.
        rtfDoc.Rtf = Nothing
    End Sub
    ''' <summary>
    ''' Restores the saved size, position and colors, fills the font list and picks initial combo
    ''' entries while yStopCBOs is still True, so those index changes do not reformat the text.
    ''' </summary>
    Private Sub mPrevio_Load(sender As Object, e As EventArgs) Handles Me.Load

        WordWrapTrue.Checked = True

        Me.Size = My.Settings.sizePrev
        Me.Location = My.Settings.locPrev

        rtfDoc.BackColor = My.Settings.rtfPre_BackColor
        rtfDoc.ForeColor = My.Settings.rtfPre_ForeColor

        eModule.fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        ' Index 5 of the size list is the starting size; the list items themselves come from the
        ' designer.
        cboFontSize.SelectedIndex = 5
        yStopCBOs = False
    End Sub
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        Call eModule.dialogPrint(rtfDoc)
    End Sub
    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        Call eModule.pageSetup(rtfDoc)
    End Sub
    ''' <summary>
    ''' Shared by the menu and context menu; the guard stops SelectionChanged from resyncing the
    ''' toolbar during select-all.
    ''' </summary>
    Private Sub mnuEditSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditSelectAll.Click, mnuContextSelAllText.Click
        yStopCBOs = True
        rtfDoc.SelectAll()
        yStopCBOs = False
    End Sub
    ''' <summary>
    ''' Cut, paste, undo and redo act only when rtfDoc has focus, so a toolbar click while another
    ''' control is focused does nothing; each one is wrapped in the guard.
    ''' </summary>
    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click, mnuContextCut.Click
        If rtfDoc.Focused = True Then
            yStopCBOs = True
            rtfDoc.Cut()
            yStopCBOs = False
        End If
    End Sub
    ''' <summary>
    ''' Copies only when there is a non-empty selection in a focused rtfDoc, and copies through
    ''' eModule.copyRTF.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click, mnuContextCopy.Click
        If rtfDoc.Focused = True Then
            If rtfDoc.SelectionLength > 0 Then
                Call eModule.copyRTF(rtfDoc)
            End If
        End If
    End Sub
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click, mnuContextPast.Click
        If rtfDoc.Focused = True Then
            yStopCBOs = True
            rtfDoc.Paste()
            yStopCBOs = False
        End If
    End Sub
    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click, mnuContextUndo.Click
        If rtfDoc.Focused = True Then
            yStopCBOs = True
            rtfDoc.Undo()
            yStopCBOs = False
        End If
    End Sub
    Private Sub btnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedo.Click, mnuContextRedo.Click
        If rtfDoc.Focused = True Then
            yStopCBOs = True
            rtfDoc.Redo()
            yStopCBOs = False
        End If
    End Sub
    ''' <summary>
    ''' Toggles bold on the selection: it reads the current CharStyle, flips only its Bold field,
    ''' writes it back and sets the button to the new state. Any exception is swallowed, leaving
    ''' text and button unchanged. Italic, strikethrough and underline follow the same pattern.
    ''' </summary>
    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        Try
            If rtfDoc.SelectionCharStyle.Bold = True Then
                btnBold.Checked = False
                ' The style is copied out, changed and assigned back, because changing
                ' SelectionCharStyle in place would not reach the control.
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnBold.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Bold = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        Try
            If rtfDoc.SelectionCharStyle.Italic = True Then
                btnItalic.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnItalic.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Italic = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnStrikeThrough_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrikeThrough.Click
        Try
            If rtfDoc.SelectionCharStyle.Strikeout = True Then
                btnStrikeThrough.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnStrikeThrough.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Strikeout = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The four alignment buttons act as a radio group: each click sets the paragraph alignment and
    ''' checks only its own button.
    ''' </summary>
    Private Sub bAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAlignLeft.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left
        bAlignLeft.Checked = True
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub
    Private Sub bAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = True
        bJustify.Checked = False
    End Sub
    Private Sub bAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right
        bAlignLeft.Checked = False
        bAlignRight.Checked = True
        bAlignCenter.Checked = False
        bJustify.Checked = False
    End Sub
    Private Sub bJustify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bJustify.Click
        rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify
        bAlignLeft.Checked = False
        bAlignRight.Checked = False
        bAlignCenter.Checked = False
        bJustify.Checked = True
    End Sub
    ''' <summary>
    ''' Works as a toggle: if the numbered button is already checked, the list is removed (type
    ''' None); otherwise a numbered list is applied and the bullet button is unchecked. Period is
    ''' set as the style in both cases.
    ''' </summary>
    Private Sub btnNumberedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumberedList.Click
        Try
            If btnNumberedList.Checked = True Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lst2 As New caSharp.ExtendedRichTextBox.ParaListStyle
                lst2.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                lst2.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lst2
            Else
                btnBulletedList.Checked = False
                btnNumberedList.Checked = True
                Dim lst As New caSharp.ExtendedRichTextBox.ParaListStyle
                lst.Type = ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                lst.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lst
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of the numbered-list toggle for bullets; turning bullets on unchecks the numbered
    ''' button, so at most one of the two is checked.
    ''' </summary>
    Private Sub btnBulletedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBulletedList.Click
        Try
            If btnBulletedList.Checked = True Then
                btnBulletedList.Checked = False
                btnNumberedList.Checked = False
                Dim lst As New caSharp.ExtendedRichTextBox.ParaListStyle
                lst.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                lst.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lst
            Else
                btnBulletedList.Checked = True
                btnNumberedList.Checked = False
                Dim lst2 As New caSharp.ExtendedRichTextBox.ParaListStyle
                lst2.Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                lst2.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.Period
                rtfDoc.SelectionListType = lst2
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Brings the toolbar, font boxes and ruler in line with the current selection. It runs on
    ''' every caret move, which is why the code that changes the selection in bulk sets yStopCBOs.
    ''' Any exception ends the whole sync silently.
    ''' </summary>
    Private Sub rtfDoc_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfDoc.SelectionChanged
        If yStopCBOs = True Then Exit Sub
        Try
            If rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Left Then
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Center Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = True
                bAlignRight.Checked = False
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Right Then
                bAlignLeft.Checked = False
                bAlignCenter.Checked = False
                bAlignRight.Checked = True
                bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = caSharp.ExtendedRichTextBox.RichTextAlign.Justify Then
                bAlignLeft.Checked = False
                bAlignRight.Checked = False
                bAlignCenter.Checked = False
                bJustify.Checked = True
            Else                  ' caso haja efeitos Não uniformes de alinhamento...
                bAlignLeft.Checked = True
                bAlignCenter.Checked = False
                bAlignRight.Checked = False
                bJustify.Checked = False
            End If
            ' Ruler tab markers are taken from the tab stops of the selected paragraph.
            rulerDoc.SetTabPositionsInPixels(rtfDoc.SelectionTabs)
            Try
                ' If reading the selection font fails, the size box is cleared instead; a cleared
                ' name box then takes the Else branch below, which unchecks all four style
                ' buttons.
                cboFontSize.Text = ToInt32(rtfDoc.SelectionFont2.Size).ToString
            Catch ex As Exception
                cboFontSize.Text = Nothing
            End Try
            Try
                cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch ex As Exception
                cboFontName.Text = Nothing
            End Try

            If Not cboFontName.Text = "" Then
                ' Style buttons are enabled only for styles the family supports. If the name is
                ' not an installed family, the FontFamily constructor throws and the outer Catch
                ' ends the sync here, so the ruler and list buttons are not updated.
                Dim ff As System.Drawing.FontFamily = New System.Drawing.FontFamily(cboFontName.Text)
                If ff.IsStyleAvailable(FontStyle.Bold) Then
                    btnBold.Enabled = True
                    btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    btnBold.Enabled = False
                    btnBold.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Italic) Then
                    btnItalic.Enabled = True
                    btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    btnItalic.Enabled = False
                    btnItalic.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Underline) Then
                    btnUnderline.Enabled = True
                    btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    btnUnderline.Enabled = False
                    btnUnderline.Checked = False
                End If
                If ff.IsStyleAvailable(FontStyle.Strikeout) Then
                    btnStrikeThrough.Enabled = True
                    btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    btnStrikeThrough.Enabled = False
                    btnStrikeThrough.Checked = False
                End If
                ff.Dispose()
            Else
                btnBold.Checked = False
                btnItalic.Checked = False
                btnUnderline.Checked = False
                btnStrikeThrough.Checked = False
            End If
            ' Skips the ruler when the selection covers all or all but one character. Example:
            ' with 100 characters, a selection of 99 or 100 leaves the ruler as it was, and a
            ' selection of 98 updates it.
            If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then
                ' Control indents are in dots and the ruler works in millimetres. The ruler keeps
                ' the hanging indent as an absolute position, so the relative value is added to
                ' LeftIndent. Example: with 4 dots per mm, SelectionIndent 40 and
                ' SelectionHangingIndent -20 give LeftIndent 10 and LeftHangingIndent -5 + 10 = 5.
                rulerDoc.LeftIndent = (rtfDoc.SelectionIndent / rulerDoc.DotsPerMillimeter)
                rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / rulerDoc.DotsPerMillimeter) + rulerDoc.LeftIndent
                rulerDoc.RightIndent = (rtfDoc.SelectionRightIndent / rulerDoc.DotsPerMillimeter)
            End If
            ' Only Bullet and Numbered/Custom map to a toolbar toggle. Letter and Roman lists
            ' clear both buttons.
            Select Case rtfDoc.SelectionListType.Type
                Case ExtendedRichTextBox.ParaListStyle.ListType.None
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
                Case ExtendedRichTextBox.ParaListStyle.ListType.UpperRoman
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
            ' Refreshes the embedded objects after the sync.
            rtfDoc.UpdateObjects()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes the clicked link text to eModule.site_to.
    ''' </summary>
    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        Call eModule.site_to(e.LinkText)
    End Sub
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown
        If yStopCBOs = True Then Exit Sub
        If e.Control AndAlso e.KeyCode = Keys.B Then btnBold.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.I Then
            btnItalic.PerformClick()
            e.SuppressKeyPress = True
        End If
        If e.Control AndAlso e.KeyCode = Keys.U Then btnUnderline.PerformClick()

    End Sub
    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        Try
            If rtfDoc.SelectionCharStyle.Underline = True Then
                btnUnderline.Checked = False
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = False
                rtfDoc.SelectionCharStyle = cs
            Else
                btnUnderline.Checked = True
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                cs.Underline = True
                rtfDoc.SelectionCharStyle = cs
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A right-click on a selected embedded object shows the Width of its sizel in a message box.
    ''' </summary>
    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs = True Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject.sizel.Width))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the ruler indents back to the selection, reversing the mapping in SelectionChanged.
    ''' Example: with 4 dots per mm, LeftIndent 10 and LeftHangingIndent 5 give SelectionIndent 40
    ''' and SelectionHangingIndent 5*4 - 10*4 = -20.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(ByVal LeftIndent As Integer, ByVal HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        rtfDoc.SelectionIndent = (rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub
    ''' <summary>
    ''' Only the hanging indent changes, but it is still computed from both ruler values because the
    ''' ruler stores it as an absolute position.
    ''' </summary>
    Private Sub rulerDoc_LeftHangingIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moving the left indent also moves the relative hanging indent, so both are written again.
    ''' </summary>
    Private Sub rulerDoc_LeftIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            rtfDoc.SelectionIndent = (rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub rulerDoc_RightIndentChanging(ByVal NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            rtfDoc.SelectionRightIndent = (rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the selection text color to the color returned by GetColor, which is passed the current
    ''' selection color; exceptions leave the text unchanged.
    ''' </summary>
    Private Sub corTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles corTexto.Click
        Try
            rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub corDestaque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles corDestaque.Click
        Try
            rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The two underline-style menu items set only the underline pattern of the selection; they do
    ''' not switch underline on.
    ''' </summary>
    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub
    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub
    ''' <summary>
    ''' Unlike corTexto, this changes the default fore color of the whole control and stores it in
    ''' settings, so Load applies it the next time the window opens.
    ''' </summary>
    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
        Try
            My.Settings.rtfPre_ForeColor = GetColor(rtfDoc.SelectionColor)
            rtfDoc.ForeColor = My.Settings.rtfPre_ForeColor
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as cxCorTexto but for the background; GetColor is passed the control back color, not
    ''' the selection highlight.
    ''' </summary>
    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles cxCorFundo.Click
        Try
            My.Settings.rtfPre_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfPre_BackColor
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Restores both colors from the inicio settings; each has its own Try, so a failure on one
    ''' still lets the other be restored.
    ''' </summary>
    Private Sub reporCoresInicio_Click(sender As Object, e As EventArgs) Handles reporCoresInicio.Click
        Try
            My.Settings.rtfPre_ForeColor = My.Settings.inicio_ForeColor
            rtfDoc.ForeColor = My.Settings.rtfPre_ForeColor
        Catch ex As Exception
        End Try
        Try
            My.Settings.rtfPre_BackColor = My.Settings.inicio_BackColor
            rtfDoc.BackColor = My.Settings.rtfPre_BackColor
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The selection is first copied into cxLogin.rtfTmp by eModule.selectionInRtfs, and that copy,
    ''' not rtfDoc, goes to the save dialog.
    ''' </summary>
    Private Sub salvarComprimindo_Click(sender As Object, e As EventArgs) Handles salvarComprimindo.Click
        eModule.selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        Call eModule.save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
    End Sub
    ''' <summary>
    ''' Applies the font only when the combo has focus, so the Text set by SelectionChanged does not
    ''' reformat the text. Both boxes build the same Font; a size that ToInt32 cannot parse throws,
    ''' and the Catch leaves the selection as it was.
    ''' </summary>
    Private Sub cboFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontName.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        Try
            If Not cboFontName.Focused Then Exit Sub
            rtfDoc.SelectionFont2 = New Font(cboFontName.Text, ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        Try
            If Not cboFontSize.Focused Then Exit Sub
            rtfDoc.SelectionFont2 = New Font(cboFontName.Text, ToInt32(cboFontSize.Text))
        Catch ex As Exception
        End Try
    End Sub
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
    ''' <summary>
    ''' Applies the stored wrap choice to the control; both wrap menu items call it after updating
    ''' ynWrapDoc and their checks.
    ''' </summary>
    Private Sub putsWrapDoc()
        rtfDoc.WordWrap = ynWrapDoc
    End Sub

    ' Under Mono a click doesn't give a password box in a drop-down the focus, and the focus
    ' doesn't come back to the text once the drop-down closes.
    Private Sub bCryptPlus_DropDownOpened(sender As Object, e As EventArgs) Handles bCryptPlus.DropDownOpened
        ' Opening a password drop-down moves focus into its box, and closing either drop-down
        ' returns focus to rtfDoc.
        textCryptPassWord.Focus()
    End Sub
    Private Sub bDesCryptPlus_DropDownOpened(sender As Object, e As EventArgs) Handles bDesCryptPlus.DropDownOpened
        textDesCryptPassWord.Focus()
    End Sub
    Private Sub bCryptPlus_DropDownClosed(sender As Object, e As EventArgs) Handles bCryptPlus.DropDownClosed, bDesCryptPlus.DropDownClosed
        rtfDoc.Focus()
    End Sub
    ''' <summary>
    ''' Encodes the whole document RTF with the trimmed password and saves it under a chosen
    ''' .CryptPlus name. In VB a string equals Nothing when it is empty, so a password that is blank
    ''' or all spaces is rejected before any dialog opens. Cancelling the dialog also exits without
    ''' encoding.
    ''' </summary>
    Private Sub cmdCifrando_Click(sender As Object, e As EventArgs) Handles cmdCifrando.Click
        eModule.dlgSave.Filter = "CryptPlus |*.CryptPlus"
        eModule.dlgSave.FileName = Nothing
        eModule.gstrPSWDocCryptPlus = Me.textCryptPassWord.Text.Trim
        If eModule.gstrPSWDocCryptPlus = Nothing Then
            eModule.msgBox_MaxChars()
            Exit Sub
        End If
        If eModule.dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            sTit = eModule.dlgSave.FileName
        Else
            Exit Sub
        End If
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        ' The True argument selects encoding; cmdDecifrando calls the same method with False to
        ' decode.
        strEncrypted_Plus = eModule.doBas.my_Encode(rtfDoc.Rtf, True, eModule.gstrPSWDocCryptPlus)
        eModule.doCif.saveDocCrypt(sTit, strEncrypted_Plus)
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' The reverse of cmdCifrando: it checks the password, picks a file, reads its encoded text
    ''' into eModule.gstrEncrypted_Plus and decodes it in place.
    ''' </summary>
    Private Sub cmdDecifrando_Click(sender As Object, e As EventArgs) Handles cmdDecifrando.Click
        eModule.gstrPSWDocCryptPlus = Me.textDesCryptPassWord.Text.Trim
        If eModule.gstrPSWDocCryptPlus = Nothing Then
            eModule.msgBox_MaxChars()
            Exit Sub
        End If
        eModule.dlgOpen.Filter = "CryptPlus |*.CryptPlus"
        eModule.dlgOpen.FileName = Nothing
        If eModule.dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            pathDoFile = eModule.dlgOpen.FileName
            ' Recorded so that the next OpenToolStripButton click passes this filter index to the
            ' open routine.
            index_filter = 5
        Else
            Exit Sub
        End If
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        eModule.doCif.openDocCrypt(pathDoFile, eModule.gstrEncrypted_Plus)
        Try
            ' An exception while decoding is reported as corrupt data; the cursor is reset first
            ' because this path returns before the reset at the end.
            eModule.gstrEncrypted_Plus = eModule.doBas.my_Encode(eModule.gstrEncrypted_Plus, False, eModule.gstrPSWDocCryptPlus)
        Catch ex As Exception
            Cursor.Current = Windows.Forms.Cursors.Default
            eModule.msgBox_DataCorrupt()
            Exit Sub
        End Try
        ' A wrong password does not throw, so the result is judged by its first 23 characters,
        ' which must match this RTF header prefix. Only then is it loaded into cxLogin.rtfTmp and
        ' shown through mMDIParent.myPrevio.
        If Not Strings.Left(eModule.gstrEncrypted_Plus, 23) = "{\rtf1\ansi\ansicpg1252" Then
            eModule.msgBox_SenhaInvalida()
        ElseIf Strings.Left(eModule.gstrEncrypted_Plus, 23) = "{\rtf1\ansi\ansicpg1252" Then
            cxLogin.rtfTmp.Rtf = eModule.gstrEncrypted_Plus
            My.Forms.mMDIParent.myPrevio()
        End If
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Asks for a file with the current filter index and opens it through eModule; the path is kept
    ''' in pathDoFile.
    ''' </summary>
    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        pathDoFile = eModule.strFileNameOpenDlg4Types(index_filter)
        eModule.openFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub

    ''' <summary>
    ''' Builds the RichTextBox search flags from the two option flags. NoHighlight is always added,
    ''' because the search routines select matches themselves.
    ''' </summary>
    Private Sub Match_Case()
        rtfFinds = RichTextBoxFinds.None
        If gyMatchCase = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.MatchCase
        If gyWholeWord = True Then rtfFinds = rtfFinds Or RichTextBoxFinds.WholeWord
        rtfFinds = rtfFinds Or RichTextBoxFinds.NoHighlight
    End Sub

    ''' <summary>
    ''' Copies the find and replace box texts into the shared search strings and adds each non-empty
    ''' one to its combo through addCobs.
    ''' </summary>
    Private Sub addPesquisas()
        gsFindText = cboTxtEncontrar.Text
        gsReplaceText = cboTxtSubstitui.Text
        If Not gsFindText = Nothing Then addCobs(cboTxtEncontrar, gsFindText)
        If Not gsReplaceText = Nothing Then addCobs(cboTxtSubstitui, gsReplaceText)
    End Sub

    ''' <summary>
    ''' Replaces either one match or every match from the caret onward. lastFind is first moved to
    ''' the caret: if it lies after the caret it becomes SelectionStart, if before it becomes
    ''' SelectionStart + 1, and past the end it restarts at 0. Example: caret at 20 with lastFind 5
    ''' gives 21, and with lastFind 30 gives 20.
    ''' </summary>
    Private Sub FindAndReplace()
        idxJ = 0
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        If gyReplaceAll Then
            ' The loop bound is fixed at the text length when the loop starts, so each position
            ' allows at most one pass; the loop normally ends earlier, when Find returns -1.
            For idxI = 1 To rtfDoc.TextLength
                lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
                If lastFind >= 0 Then
                    rtfDoc.Select(lastFind, gsFindText.Length)
                    rtfDoc.SelectedText = gsReplaceText
                    ' The search resumes after the inserted text, so a replacement that contains
                    ' the search text is not found again. Example: replacing "a" with "aa" at 4
                    ' resumes at 6.
                    lastFind += gsReplaceText.Length
                    idxJ += 1
                Else
                    Exit For
                End If
            Next
        ElseIf Not gyReplaceAll Then
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                rtfDoc.Select(lastFind, gsFindText.Length)
                rtfDoc.SelectedText = gsReplaceText
                rtfDoc.Focus()
                lastFind += gsReplaceText.Length
            End If
        End If
        ' The count message appears only once a search has found nothing more; a single replace
        ' that succeeds shows no message and leaves lastFind after the new text.
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            MsgBox(idxJ & " substituições efectuadas.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Counts every match from the start of the document, whatever the caret position; udt.start
    ''' holds the text length, which is used as the loop bound and shown in the message.
    ''' </summary>
    Private Sub FindOcorrencias()
        idxJ = 0
        lastFind = 0
        udt.start = rtfDoc.TextLength
        For idxI = 1 To udt.start
            lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
            If lastFind >= 0 Then
                idxJ += 1
                ' Each search resumes at the end of the previous match. For
                ' example, a 3-letter match at 10 resumes at 13.
                lastFind += gsFindText.Length
                If lastFind > udt.start Then Exit For
            Else
                Exit For
            End If
        Next
        ' The message appears when the search ran out or found at least one match, and it reports
        ' the count together with the text length.
        If lastFind = -1 Or idxJ > 0 Then
            rtfDoc.SelectionStart = 0
            MsgBox("Ocorrência(s): " & idxJ & Chr(13) & Chr(10) & "  e total de carateres: " & udt.start, MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub
    ''' <summary>
    ''' Finds the next match without changing text. Here a lastFind after the caret also becomes
    ''' SelectionStart + 1, so after selecting a match at 10 the next search starts at 11, not 13,
    ''' and overlapping matches are found. When nothing is found the caret goes to 0 and lastFind
    ''' stays -1, so the next search starts again from the beginning.
    ''' </summary>
    Private Sub FindNotReplace()
        If lastFind < 0 Then lastFind = 0
        If lastFind > rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind < rtfDoc.SelectionStart Then lastFind = rtfDoc.SelectionStart + 1
        If lastFind > rtfDoc.TextLength Then lastFind = 0
        lastFind = rtfDoc.Find(gsFindText, lastFind, rtfFinds)
        If lastFind >= 0 Then
            rtfDoc.Select(lastFind, gsFindText.Length)
            lastFind += gsFindText.Length
            rtfDoc.Focus()
        End If
        If lastFind = -1 Then
            rtfDoc.SelectionStart = 0
            msgFinalEncontrar()
        End If
    End Sub
    ''' <summary>
    ''' The four search buttons share one pattern: build the flags, then run the search inside the
    ''' guard so the many selection moves do not resync the toolbar; only the two replace buttons
    ''' also set gyReplaceAll.
    ''' </summary>
    Private Sub Adiante_Click(sender As Object, e As EventArgs) Handles Adiante.Click
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindNotReplace()
        yStopCBOs = False
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub
    Private Sub Substituir_Click(sender As Object, e As EventArgs) Handles Substituir.Click
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = False
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub
    Private Sub substituirTudo_Click(sender As Object, e As EventArgs) Handles substituirTudo.Click
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        testarPalavraInteira()
        gyReplaceAll = True
        yStopCBOs = True
        FindAndReplace()
        yStopCBOs = False
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub
    Private Sub contarMatch_Click(sender As Object, e As EventArgs) Handles contarMatch.Click
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        testarPalavraInteira()
        yStopCBOs = True
        FindOcorrencias()
        yStopCBOs = False
        Cursor.Current = Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Sets gyMatchCase from the case box and gyWholeWord from the whole-word box, then builds
    ''' rtfFinds. It first refreshes the search strings, so it must run before any search.
    ''' </summary>
    Private Sub testarPalavraInteira()
        addPesquisas()
        If yesDiferenciar.Checked = True Then
            If yesPalavraInteira.Checked = True Then
                gyMatchCase = True
                gyWholeWord = True
            Else
                gyMatchCase = True
                gyWholeWord = False
            End If
        Else
            If yesPalavraInteira.Checked = True Then
                gyMatchCase = False
                gyWholeWord = True
            Else
                gyMatchCase = False
                gyWholeWord = False
            End If
        End If
        Match_Case()
    End Sub
    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles bSchSubstituir.Click
        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub
    ''' <summary>
    ''' Index 0 is the prompt, so choosing it inserts nothing. Any other entry replaces the
    ''' selection with the text plus a space and closes the Insert menu.
    ''' </summary>
    Private Sub cmbDateTimeFormats_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDateTimeFormats.SelectedIndexChanged
        If yStopCBOs = True Then Exit Sub
        If cmbDateTimeFormats.SelectedIndex = 0 Then Exit Sub
        rtfDoc.SelectedText = cmbDateTimeFormats.SelectedItem.ToString & " "
        mnuInsert.DropDown.Close()
    End Sub
    ''' <summary>
    ''' The list is rebuilt from the current time each time the menu opens, using the standard .NET
    ''' date and time format letters in the current culture. Resetting to index 0 fires the change
    ''' handler, which returns at once for the prompt.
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
        cmbDateTimeFormats.SelectedIndex = 0
    End Sub

End Class
