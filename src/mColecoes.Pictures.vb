' This partial class of the collection form holds the handlers for starting a new record and
' clearing its fields, for the front and back pictures of the current record, and for the
' rich-text editor's formatting toolbar and ruler. Each picture's file path is built from
' clone_Path, numPic and an "f" or "v" suffix, and every picture action works on that path. The
' shared flag stopCmd blocks re-entry while a longer action is running, ynAddTip marks a record
' that is being added, and yStopCBOs silences the editor's event handlers while fields are reset.
' Any change to the text fields, date pickers or combo boxes sets ynTextChg.
' rtfDoc_SelectionChanged copies the selection's alignment, font, indents and list type onto the
' toolbar and ruler, and the toolbar and ruler handlers write changes back to the selection.
Imports caBasic
Imports caSharp
Imports System.Data.OleDb
Imports System.IO.Compression

Partial Public Class mColecoes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new record once chkChgs has run, unless the count limit below applies.
    ''' </summary>
    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click
        ' stopCmd is raised around chkChgs so that a second click during that call returns at
        ' once.
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        stopCmd = False
        ' And and Or here are not short-circuit, so every total is read each time. The limit
        ' applies only when ylicenca_FromLogin is false: for example, with totalLiv = 10 and all
        ' other totals lower, the limit message appears and no record is started.
        If Not udtLic.ylicenca_FromLogin And (udtAce.totalLic >= 10 Or udtAce.totalLiv >= 10 Or udtAce.totalMod >= 10 Or udtAce.totalMoe >= 10 Or udtAce.totalMus >= 10 Or udtAce.totalUse >= 10 Or udtAce.totalSel >= 10) Then
            Call msgBox10Maximo()
        Else
            Call newTipClik()
        End If
    End Sub

    ''' <summary>
    ''' Prepares the form for a record that does not exist yet. ynAddTip stays True, and that makes
    ''' the save and delete picture handlers return without acting.
    ''' </summary>
    Private Sub newTipClik()
        ynAddTip = True
        ' The current date and time is written to the parent form's dataRec box, then read back as
        ' text into myDataRecAce, so both hold the same formatted value.
        mMDIParent.dataRec.Text = DateTime.Now
        myDataRecAce = mMDIParent.dataRec.Text
        Call clearDocs()
        Call clearPics()
        ' The new record's number is one past the current total. With clone_TotalTits = 24, the id
        ' and the position both show 25, and the counter reads "de 25".
        txtId.Text = clone_TotalTits + 1
        numTitInTits.Text = clone_TotalTits + 1
        totTits.Text = "de " & (clone_TotalTits + 1)
        txTitulo.Focus()
    End Sub

    ''' <summary>
    ''' Resets every field of the record form to its default: empty text, one unit, zero prices,
    ''' today's dates and an empty, unformatted document.
    ''' </summary>
    Private Sub clearDocs()
        ' yStopCBOs stops the editor's KeyDown, MouseUp and SelectionChanged handlers from
        ' reacting while the document is emptied. The TextChanged handlers do not check it, so
        ' clearing still sets ynTextChg.
        yStopCBOs = True
        txTitulo.Text = Nothing
        txtAutor.Text = Nothing
        txtEditor.Text = Nothing
        txtNumUni.Text = 1
        txtPrecoUni.Text = 0
        txtTotalCustoUnidades.Text = 0
        txtPrecoNaPraca.Text = 0
        txtPrecoFacial.Text = 0
        chkCarimbo.Checked = False
        txtDataTema.Value = DateTime.Now
        txtDataAqui.Value = DateTime.Now
        ' Emptying the RTF alone leaves paragraph settings at the caret. Indents, hanging indent
        ' and tab stops are cleared for position 0, and the ruler's tab marks are cleared to
        ' match.
        rtfDoc.Rtf = Nothing
        rtfDoc.Select(0, 0)
        rtfDoc.SelectionIndent = Nothing
        rtfDoc.SelectionRightIndent = Nothing
        rtfDoc.SelectionHangingIndent = Nothing
        rtfDoc.SelectionTabs = Nothing
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
        ' The editor colours come from user settings, which cxCorTexto_Click can change.
        rtfDoc.BackColor = My.Settings.rtfCol_BackColor
        rtfDoc.ForeColor = My.Settings.rtfCol_ForeColor
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Removes both images from view only. The picture files on disk are not touched.
    ''' </summary>
    Private Overloads Sub clearPics()
        picFrente.Image = Nothing
        picVerso.Image = Nothing
    End Sub


    Private Sub getOnePic()
        ' Each record's pictures are files named by numPic plus "f" for the front or "v" for the
        ' back: numPic 12 loads "12f.jpg" and "12v.jpg" under clone_Path. LoadAsync returns before
        ' the images appear. A record without a picture file shows none.
        If My.Computer.FileSystem.FileExists(clone_Path & numPic & "f.jpg") Then picFrente.LoadAsync(clone_Path & numPic & "f.jpg") Else picFrente.Image = Nothing
        If My.Computer.FileSystem.FileExists(clone_Path & numPic & "v.jpg") Then picVerso.LoadAsync(clone_Path & numPic & "v.jpg") Else picVerso.Image = Nothing
    End Sub

    ''' <summary>
    ''' Pastes a clipboard image as the front picture. Also wired to the context-menu paste item.
    ''' </summary>
    Private Sub btnPastPicFrente_Click(sender As Object, e As EventArgs) Handles btnPastPicFrente.Click, contxPastPicFrente.Click
        Call chkChgs()
        If picFrente.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
        End If
        Try
            ' If the clipboard holds no image, nothing changes. The earlier confirmation has been
            ' answered, but the old picture stays in place.
            If Clipboard.ContainsImage Then
                ' The image is shown first, and then colarPics gets the target file path and the
                ' picture box that now holds it.
                picFrente.Image = My.Computer.Clipboard.GetImage
                Call colarPics(clone_Path & numPic & "f.jpg", picFrente)
            End If
        Catch ex As Exception
            ' Any failure while reading or storing the pasted image shows the same message about
            ' the image size.
            Call msgBox_BigImagem()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the front picture through the shared PrintImagens document. An empty picture or a
    ''' running command ends the call before any dialog opens.
    ''' </summary>
    Private Sub Print_ImgFrente_Click(sender As Object, e As EventArgs) Handles Print_ImgFrente.Click
        If picFrente.Image Is Nothing Then Exit Sub
        If stopCmd Then Exit Sub
        stopCmd = True
        ' The dialog and the document share printer settings, so the printer chosen in the dialog
        ' is the one used by Print.
        dlgPrintPic.Document = PrintImagens
        If dlgPrintPic.ShowDialog() = DialogResult.OK Then
            Try
                ' yFrentePic must be set before Print, because PrintImagens_PrintPage reads it
                ' during the call to decide which picture to draw.
                yFrentePic = True
                PrintImagens.Print()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' stopCmd is cleared whether the dialog was accepted or cancelled and whether printing
        ' failed.
        stopCmd = False
    End Sub

    Private Sub contxCopyPicFrente_Click(sender As Object, e As EventArgs) Handles contxCopyPicFrente.Click
        If picFrente.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(picFrente.Image)
        End If
    End Sub

    ''' <summary>
    ''' Opens the front picture in the parent form's picture editor. A click on the picture does the
    ''' same.
    ''' </summary>
    Private Sub contxAmpliarPicFrente_Click(sender As Object, e As EventArgs) Handles contxAmpliarPicFrente.Click, picFrente.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        ' pathAtualPic is set before myPicEditor is called, so the path is in place when that call
        ' runs.
        pathAtualPic = clone_Path & numPic & "f.jpg"
        mMDIParent.myPicEditor()
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Saving is skipped for a record still being added and for an empty picture.
    ''' </summary>
    Private Sub contxSavePicFrente_Click(sender As Object, e As EventArgs) Handles contxSavePicFrente.Click
        If ynAddTip Then Exit Sub
        If picFrente.Image Is Nothing Then Exit Sub
        Call savePic(picFrente)
    End Sub

    ''' <summary>
    ''' Inserts a picture for the front through inserirPic, after confirmation if one is already
    ''' shown.
    ''' </summary>
    Private Sub contxInsertPicFrente_Click(sender As Object, e As EventArgs) Handles contxInsertPicFrente.Click
        Call chkChgs()
        If picFrente.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
        End If
        Call inserirPic(clone_Path & numPic & "f.jpg", picFrente)
    End Sub

    ''' <summary>
    ''' Deletes the front picture through Kill_Image, but only for an existing record that has a
    ''' picture and only after the user confirms.
    ''' </summary>
    Private Sub contxDelPicFrente_Click(sender As Object, e As EventArgs) Handles contxDelPicFrente.Click
        If ynAddTip Then Exit Sub
        If picFrente.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
            Call Kill_Image(clone_Path & numPic & "f.jpg", picFrente)
        End If
    End Sub

    ''' <summary>
    ''' The tooltip shows the full file path, even when no file exists at that path.
    ''' </summary>
    Private Sub picFrente_MouseHover(sender As Object, e As EventArgs) Handles picFrente.MouseHover
        Call ToolTip1.SetToolTip(picFrente, clone_Path & numPic & "f.jpg")
    End Sub

    ''' <summary>
    ''' Same as the front paste handler, but the target is the back picture and the "v.jpg" file.
    ''' </summary>
    Private Sub btnPastPicVerso_Click(sender As Object, e As EventArgs) Handles btnPastPicVerso.Click, contxPastPicVerso.Click
        Call chkChgs()
        If picVerso.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
        End If
        Try
            If Clipboard.ContainsImage Then
                picVerso.Image = My.Computer.Clipboard.GetImage
                Call colarPics(clone_Path & numPic & "v.jpg", picVerso)
            End If
        Catch ex As Exception
            Call msgBox_BigImagem()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the front print handler, with yFrentePic set to False so that the back picture
    ''' is printed.
    ''' </summary>
    Private Sub Print_ImgVerso_Click(sender As Object, e As EventArgs) Handles Print_ImgVerso.Click
        dlgPrintPic.Document = PrintImagens
        If picVerso.Image Is Nothing Then Exit Sub
        If stopCmd Then Exit Sub
        stopCmd = True
        If dlgPrintPic.ShowDialog() = DialogResult.OK Then
            Try
                yFrentePic = False
                PrintImagens.Print()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        stopCmd = False
    End Sub

    ''' <summary>
    ''' Draws the chosen picture at the top-left corner of the page at its own size. HasMorePages is
    ''' never set, so each print job is one page.
    ''' </summary>
    Private Sub PrintImagens_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        If yFrentePic Then
            e.Graphics.DrawImage(picFrente.Image, 0, 0)
        ElseIf Not yFrentePic Then
            e.Graphics.DrawImage(picVerso.Image, 0, 0)
        End If
    End Sub

    Private Sub contxCopyPicVerso_Click(sender As Object, e As EventArgs) Handles contxCopyPicVerso.Click
        If picVerso.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(picVerso.Image)
        End If
    End Sub

    ''' <summary>
    ''' Opens the back picture's file in the parent form's picture editor, like the front handler.
    ''' </summary>
    Private Sub contxAmpliarPicVerso_Click(sender As Object, e As EventArgs) Handles contxAmpliarPicVerso.Click, picVerso.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        pathAtualPic = clone_Path & numPic & "v.jpg"
        mMDIParent.myPicEditor()
        stopCmd = False
    End Sub

    Private Sub contxSavePicVerso_Click(sender As Object, e As EventArgs) Handles contxSavePicVerso.Click
        If ynAddTip Then Exit Sub
        If picVerso.Image Is Nothing Then Exit Sub
        Call savePic(picVerso)
    End Sub

    Private Sub contxInsertPicVerso_Click(sender As Object, e As EventArgs) Handles contxInsertPicVerso.Click
        Call chkChgs()
        If picVerso.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
        End If
        Call inserirPic(clone_Path & numPic & "v.jpg", picVerso)
    End Sub

    Private Sub contxDelPicverso_Click(sender As Object, e As EventArgs) Handles contxDelPicverso.Click
        If ynAddTip Then Exit Sub
        If picVerso.Image IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then Exit Sub
            Call Kill_Image(clone_Path & numPic & "v.jpg", picVerso)
        End If
    End Sub

    Private Sub picVerso_MouseHover(sender As Object, e As EventArgs) Handles picVerso.MouseHover
        Call ToolTip1.SetToolTip(picVerso, clone_Path & numPic & "v.jpg")
    End Sub

    ''' <summary>
    ''' The two search buttons differ only in the direction flag that searchAny reads.
    ''' </summary>
    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click
        yForward = True
        Call searchAny()
    End Sub

    Private Sub atrasSch_Click(sender As Object, e As EventArgs) Handles atrasSch.Click
        yForward = False
        Call searchAny()
    End Sub

    ''' <summary>
    ''' Every editable field of the record shares this handler, which marks the record as changed.
    ''' The name comes from only one of those fields.
    ''' </summary>
    Private Sub txtAutor_TextChanged(sender As Object, e As EventArgs) Handles cboPais.TextChanged, cboEstado.TextChanged, cboColuna.TextChanged, cboPrateleira.TextChanged, cboEstante.TextChanged, cboSitio.TextChanged, txtNumUni.TextChanged, txtPrecoUni.TextChanged, txtTotalCustoUnidades.TextChanged, txtPrecoNaPraca.TextChanged, txtPrecoFacial.TextChanged, txTaxa.TextChanged, txTitulo.TextChanged, txtAutor.TextChanged, txtEditor.TextChanged, cboTemaColecao.TextChanged, chkCarimbo.CheckedChanged
        ynTextChg = True
    End Sub

    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles rtfDoc.TextChanged
        ynTextChg = True
    End Sub

    Private Sub txtDataTema_TextChanged(sender As Object, e As EventArgs) Handles txtDataTema.TextChanged, txtDataAqui.TextChanged
        ynTextChg = True
    End Sub

    ''' <summary>
    ''' Clicked links in the document are passed as text to site_to.
    ''' </summary>
    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        Call site_to(e.LinkText)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for bold, italic and underline go through the toolbar buttons, so the
    ''' button state and the text style change together.
    ''' </summary>
    Private Sub rtfDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles rtfDoc.KeyDown
        If yStopCBOs Then Exit Sub
        If e.Control AndAlso e.KeyCode = Keys.B Then btnBold.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.I Then btnItalic.PerformClick() : e.SuppressKeyPress = True
        If e.Control AndAlso e.KeyCode = Keys.U Then btnUnderline.PerformClick()
    End Sub

    ''' <summary>
    ''' A right-click on an embedded object shows that object's width in a message box. The sizel
    ''' member is resolved at run time.
    ''' </summary>
    Private Sub rtfDoc_MouseUp(sender As Object, e As MouseEventArgs) Handles rtfDoc.MouseUp
        If yStopCBOs Then Exit Sub
        If e.Button = MouseButtons.Right Then
            If rtfDoc.SelectionType = RichTextBoxSelectionTypes.Object OrElse rtfDoc.SelectionType = RichTextBoxSelectionTypes.MultiObject Then
                MessageBox.Show(Convert.ToString(rtfDoc.SelectedObject.sizel.Width))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar and ruler in step with the formatting at the caret or selection. Any
    ''' exception ends the update quietly, and later steps are skipped.
    ''' </summary>
    Private Sub rtfDoc_SelectionChanged(sender As Object, e As EventArgs) Handles rtfDoc.SelectionChanged
        If yStopCBOs Then Exit Sub

        Try
            ' The branches keep exactly one alignment button checked. Any alignment not listed is
            ' shown as left.
            If rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left Then
                Me.bAlignLeft.Checked = True
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = True
                Me.bAlignRight.Checked = False
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right Then
                Me.bAlignLeft.Checked = False
                Me.bAlignCenter.Checked = False
                Me.bAlignRight.Checked = True
                Me.bJustify.Checked = False
            ElseIf rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify Then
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

            ' === This gets the tab positions in twips, converts to points and gets the tabs in pixels
            rulerDoc.SetTabPositionsInPixels(Me.rtfDoc.SelectionTabs)

            Try
                ' The font size is rounded to a whole number for the box. Convert.ToInt32 rounds
                ' halves to even, so 10.5 shows as 10 and 11.5 shows as 12. If reading the font
                ' throws, the box is left empty.
                cboFontSize.Text = Convert.ToInt32(rtfDoc.SelectionFont2.Size).ToString
            Catch
                cboFontSize.Text = Nothing
            End Try

            Try
                cboFontName.Text = rtfDoc.SelectionFont2.Name
            Catch
                cboFontName.Text = Nothing
            End Try

            If cboFontName.Text <> "" Then
                ' New FontFamily throws for a name that is not installed. The outer Catch then
                ' skips the indent, list and object updates below.
                Dim fontFam As New FontFamily(cboFontName.Text)
                If fontFam.IsStyleAvailable(FontStyle.Bold) Then
                    Me.btnBold.Enabled = True
                    Me.btnBold.Checked = rtfDoc.SelectionCharStyle.Bold
                Else
                    Me.btnBold.Enabled = False
                    Me.btnBold.Checked = False
                End If
                If fontFam.IsStyleAvailable(FontStyle.Italic) Then
                    Me.btnItalic.Enabled = True
                    Me.btnItalic.Checked = rtfDoc.SelectionCharStyle.Italic
                Else
                    Me.btnItalic.Enabled = False
                    Me.btnItalic.Checked = False
                End If
                If fontFam.IsStyleAvailable(FontStyle.Underline) Then
                    Me.btnUnderline.Enabled = True
                    Me.btnUnderline.Checked = rtfDoc.SelectionCharStyle.Underline
                Else
                    Me.btnUnderline.Enabled = False
                    Me.btnUnderline.Checked = False
                End If
                If fontFam.IsStyleAvailable(FontStyle.Strikeout) Then
                    Me.btnStrikeThrough.Enabled = True
                    Me.btnStrikeThrough.Checked = rtfDoc.SelectionCharStyle.Strikeout
                Else
                    Me.btnStrikeThrough.Enabled = False
                    Me.btnStrikeThrough.Checked = False
                End If
                ' The FontFamily is disposed once the four style checks are done.
                fontFam.Dispose()
            Else
                ' With no single font name, the style buttons are unchecked but left enabled.
                Me.btnBold.Checked = False
                Me.btnItalic.Checked = False
                Me.btnUnderline.Checked = False
                Me.btnStrikeThrough.Checked = False
            End If

            ' Set indent/hanging values on ruler
            If rtfDoc.SelectionLength < rtfDoc.TextLength - 1 Then
                ' Indents are read only when the selection is shorter than the text length minus
                ' one, so selecting all text leaves the ruler as it is. The editor's values are
                ' divided by DotsPerMillimeter to get the ruler's units. With 4 dots per
                ' millimetre, an indent of 40 becomes 10.
                Me.rulerDoc.LeftIndent = CInt(rtfDoc.SelectionIndent / Me.rulerDoc.DotsPerMillimeter)
                ' The editor stores the hanging indent relative to the left indent, but the ruler
                ' stores it as a position. A hanging value of -20 at 4 dots per millimetre gives
                ' -5, and adding the left indent of 10 gives 5.
                Me.rulerDoc.LeftHangingIndent = CInt(rtfDoc.SelectionHangingIndent / Me.rulerDoc.DotsPerMillimeter) + Me.rulerDoc.LeftIndent
                Me.rulerDoc.RightIndent = CInt(rtfDoc.SelectionRightIndent / Me.rulerDoc.DotsPerMillimeter)
            End If

            ' Only Bullet checks the bulleted button. Numbered and Custom check the numbered
            ' button. Letter and Roman lists leave both buttons unchecked.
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

            ' Runs after every successful update of the toolbar, at the end of the Try block.
            rtfDoc.UpdateObjects()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Converts the ruler's right indent back to editor units by multiplying by DotsPerMillimeter.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub rulerDoc_RightIndentChanging(NewValue As Integer) Handles rulerDoc.RightIndentChanging
        Try
            rtfDoc.SelectionRightIndent = CInt(rulerDoc.RightIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moving the left indent changes both values, because the hanging indent is stored relative to
    ''' it.
    ''' </summary>
    Private Sub rulerDoc_LeftIndentChanging(NewValue As Integer) Handles rulerDoc.LeftIndentChanging
        Try
            rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
            ' This is the reverse of the conversion in rtfDoc_SelectionChanged. With LeftIndent
            ' 10, LeftHangingIndent 5 and 4 dots per millimetre, the editor gets an indent of 40
            ' and a hanging indent of 20 - 40 = -20.
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rulerDoc_LeftHangingIndentChanging(NewValue As Integer) Handles rulerDoc.LeftHangingIndentChanging
        Try
            rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same conversion as the left indent handler, but without a Try, so an error here is
    ''' not caught in this handler.
    ''' </summary>
    Private Sub rulerDoc_BothLeftIndentsChanged(LeftIndent As Integer, HangIndent As Integer) Handles rulerDoc.BothLeftIndentsChanged
        rtfDoc.SelectionIndent = CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
        rtfDoc.SelectionHangingIndent = CInt(rulerDoc.LeftHangingIndent * rulerDoc.DotsPerMillimeter) - CInt(rulerDoc.LeftIndent * rulerDoc.DotsPerMillimeter)
    End Sub


    ''' <summary>
    ''' Toggles bold by reading the selection's character style, changing only Bold and assigning
    ''' the style back. The button shows the new state, and any error leaves it as set.
    ''' </summary>
    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
        Try
            If rtfDoc.SelectionCharStyle.Bold Then
                Me.btnBold.Checked = False
                ' Assigning the style back to SelectionCharStyle is what applies the change.
                ' Changing estilo alone does nothing to the text.
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Bold = False
                rtfDoc.SelectionCharStyle = estilo
            Else
                Me.btnBold.Checked = True
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Bold = True
                rtfDoc.SelectionCharStyle = estilo
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The current selection colour is passed to GetColor, and its result becomes the new text
    ''' colour. A failure leaves the text unchanged.
    ''' </summary>
    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles corTexto.Click
        Try
            rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles corDestaque.Click
        Try
            rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the underline style of the selection to dash-dot-dot. The wave option below works the
    ''' same way.
    ''' </summary>
    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) Handles estiloTacaPonto.Click
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) Handles estiloOnda.Click
        rtfDoc.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub

    ''' <summary>
    ''' Toggles underline with the same read, change and write-back steps used for bold.
    ''' </summary>
    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) Handles btnUnderline.Click
        Try
            If rtfDoc.SelectionCharStyle.Underline Then
                Me.btnUnderline.Checked = False
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Underline = False
                rtfDoc.SelectionCharStyle = estilo
            Else
                Me.btnUnderline.Checked = True
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Underline = True
                rtfDoc.SelectionCharStyle = estilo
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles btnItalic.Click
        Try
            If rtfDoc.SelectionCharStyle.Italic Then
                Me.btnItalic.Checked = False
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Italic = False
                rtfDoc.SelectionCharStyle = estilo
            Else
                Me.btnItalic.Checked = True
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Italic = True
                rtfDoc.SelectionCharStyle = estilo
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnStrikeThrough_Click(sender As Object, e As EventArgs) Handles btnStrikeThrough.Click
        Try
            If rtfDoc.SelectionCharStyle.Strikeout Then
                Me.btnStrikeThrough.Checked = False
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Strikeout = False
                rtfDoc.SelectionCharStyle = estilo
            Else
                Me.btnStrikeThrough.Checked = True
                Dim estilo As ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                estilo.Strikeout = True
                rtfDoc.SelectionCharStyle = estilo
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each alignment button applies its alignment to the selection and leaves only itself checked.
    ''' </summary>
    Private Sub bAlignLeft_Click(sender As Object, e As EventArgs) Handles bAlignLeft.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left
        Me.bAlignLeft.Checked = True
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = False
    End Sub

    Private Sub bAlignCenter_Click(sender As Object, e As EventArgs) Handles bAlignCenter.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = True
        Me.bJustify.Checked = False
    End Sub

    Private Sub bAlignRight_Click(sender As Object, e As EventArgs) Handles bAlignRight.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = True
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = False
    End Sub

    Private Sub bJustify_Click(sender As Object, e As EventArgs) Handles bJustify.Click
        rtfDoc.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify
        Me.bAlignLeft.Checked = False
        Me.bAlignRight.Checked = False
        Me.bAlignCenter.Checked = False
        Me.bJustify.Checked = True
    End Sub

    ''' <summary>
    ''' The toggle follows the button's checked state, not the selection's list type. A checked
    ''' button removes the list, and an unchecked one applies numbering. Both paths also uncheck the
    ''' bulleted button.
    ''' </summary>
    Private Sub btnNumberedList_Click(sender As Object, e As EventArgs) Handles btnNumberedList.Click
        Try
            ' Type None with style NoNumber removes the list formatting from the selected
            ' paragraphs.
            If btnNumberedList.Checked = True Then
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = False

                Dim lstStyle = New ExtendedRichTextBox.ParaListStyle
                With lstStyle
                    .Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                    .Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                    rtfDoc.SelectionListType = lstStyle
                End With
            Else
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = True
                Dim lstStyle = New ExtendedRichTextBox.ParaListStyle
                With lstStyle
                    .Type = ExtendedRichTextBox.ParaListStyle.ListType.Numbered
                    .Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                    rtfDoc.SelectionListType = lstStyle
                End With
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as the numbered list toggle, but it applies or removes bullets.
    ''' </summary>
    Private Sub btnBulletedList_Click(sender As Object, e As EventArgs) Handles btnBulletedList.Click
        Try
            If btnBulletedList.Checked = True Then
                Me.btnBulletedList.Checked = False
                Me.btnNumberedList.Checked = False
                Dim lstStyle = New ExtendedRichTextBox.ParaListStyle
                With lstStyle
                    .Type = ExtendedRichTextBox.ParaListStyle.ListType.None
                    .Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                    rtfDoc.SelectionListType = lstStyle
                End With
            Else
                Me.btnBulletedList.Checked = True
                Me.btnNumberedList.Checked = False
                Dim lstStyle = New ExtendedRichTextBox.ParaListStyle
                With lstStyle
                    .Type = ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                    .Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
                    rtfDoc.SelectionListType = lstStyle
                End With
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chosen colour as the default text colour in user settings. clearDocs uses that
    ''' setting for each new record.
    ''' </summary>
    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles cxCorTexto.Click
        Try
            My.Settings.rtfCol_ForeColor = GetColor(rtfDoc.SelectionColor)
            ' Setting Black first makes the second assignment an actual change whenever the saved
            ' colour is not black.
            rtfDoc.ForeColor = Color.Black
            rtfDoc.ForeColor = My.Settings.rtfCol_ForeColor
        Catch ex As Exception
        End Try
    End Sub

End Class
