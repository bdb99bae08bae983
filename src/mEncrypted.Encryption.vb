Imports System.Drawing.Drawing2D
Imports GreatMark
Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These menu and toolbar items are declared WithEvents so that methods can attach to their
    ''' events through Handles clauses.
    ''' </summary>
    Private WithEvents mnuInsert As Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuInsertDateTime As Windows.Forms.ToolStripMenuItem
    Private WithEvents cmbDateTimeFormats As Windows.Forms.ToolStripComboBox
    Private WithEvents ToolStripSeparator9 As Windows.Forms.ToolStripSeparator
    Private WithEvents txtCustom As Windows.Forms.ToolStripTextBox
    Private WithEvents btnNew As Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Fills the whole strip with a vertical gradient from light gray to white. The brush is
    ''' disposed straight after the fill because a LinearGradientBrush holds a GDI resource.
    ''' </summary>
    Private Sub ToolStrip_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip.Paint
        ' This procedure paints the background for the toolstrip
        Dim g As Graphics = e.Graphics
        Dim bounds As Rectangle = New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        Dim backBrush As LinearGradientBrush = New LinearGradientBrush(bounds, Color.LightGray, Color.White, LinearGradientMode.Vertical)
        g.FillRectangle(backBrush, bounds)
        backBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Saves the window position and size to the same settings that Load reads back. yStopCBOs is
    ''' set first, so combo and selection handlers that check it return early while chkChgs runs and
    ''' the document is cleared.
    ''' </summary>
    Private Sub mEncrypted_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.locCifs = Location
        My.Settings.sizeCifs = Size
        yStopCBOs = True
        ynLoadCifs = False
        chkChgs()
        rtfDoc.Rtf = Nothing
        mMDIParent.txtModulo.Text = "Fecho Cifrados"
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub
    ''' <summary>
    ''' Setting index 0 needs at least one font from fontNameList, and index 5 needs at least six
    ''' entries in the size list. The combos are set before iniLoadCif so the first record opens
    ''' with the lists already filled.
    ''' </summary>
    Private Sub mEncrypted_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = My.Settings.locCifs
        Size = My.Settings.sizeCifs
        WordWrapTrue.Checked = True
        fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1
        iniLoadCif()
    End Sub
    ''' <summary>
    ''' A click on the form puts the module label back in the parent and refreshes its record
    ''' display, the same way the GotFocus handler below does.
    ''' </summary>
    Private Sub mEncrypted_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Cifrados"
        mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub mEncrypted_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Cifrados"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub myModulo()
        mMDIParent.dataRec.Text = myDataRecCif
        mMDIParent.txtModulo.Text = "Módulo Cifrados"
        testes()
    End Sub
    ''' <summary>
    ''' The form opens at tip 1. getTip loads that tip and its first title, then both combo lists
    ''' are rebuilt, and the folder and the saved background colour are shown.
    ''' </summary>
    Private Sub iniLoadCif()
        udtCif.atualTip = 1
        getTip()
        cboFirstListTips()
        cboFirstListTits()
        txtPath.Text = "Pasta: " & udtCif.path
        rtfDoc.BackColor = My.Settings.rtfCif_BackColor
    End Sub
    ' Under Mono a click doesn't give a password box in a drop-down the focus, and the focus
    ' doesn't come back to the text once the drop-down closes.
    Private Sub bCryptPlus_DropDownOpened(sender As Object, e As EventArgs) Handles bCryptPlus.DropDownOpened
        textCryptPassWord.Focus()
    End Sub
    Private Sub bDesCryptPlus_DropDownOpened(sender As Object, e As EventArgs) Handles bDesCryptPlus.DropDownOpened
        textDesCryptPassWord.Focus()
    End Sub
    ''' <summary>
    ''' One handler for both drop-downs gives the focus back to the document.
    ''' </summary>
    Private Sub bCryptPlus_DropDownClosed(sender As Object, e As EventArgs) Handles bCryptPlus.DropDownClosed, bDesCryptPlus.DropDownClosed
        rtfDoc.Focus()
    End Sub
    ''' <summary>
    ''' stopCmd guards against re-entry, so a click while another command runs is ignored. Cifrar
    ''' clears it on its early returns and on failure.
    ''' </summary>
    Private Sub cmdCifrando_Click(sender As Object, e As EventArgs) Handles cmdCifrando.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        Cifrar()
    End Sub
    ''' <summary>
    ''' Encrypts the whole RTF of the visible document with the password and writes the result over
    ''' the current record. It does nothing while the document is hidden. A blank password only
    ''' shows a message. Pending tip or title additions go through chkChgs first.
    ''' </summary>
    Private Sub Cifrar()
        If yesDocVisivel = False Then stopCmd = False : Exit Sub
        If textCryptPassWord.Text.Trim = vbNullString Then msgBox_MaxChars() : stopCmd = False : Exit Sub
        If ynAddTit Or ynAddTip Then chkChgs()
        Try
            ' strCifrada keeps the ciphertext. desCifrar decrypts from it, not from the control,
            ' which afterwards shows only a placeholder.
            strCifrada = rtfDoc.Rtf
            strCifrada = doBas.strEncryptMelorada(strCifrada, textCryptPassWord.Text)
            ynCrypt = True
            Cursor.Current = Cursors.WaitCursor
            doCif.upDateRecord(TextTip.Text, TextTit.Text, udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf, udtCif.atualTip, udtCif.atualTit, strCifrada, udtCif.lenRtf, ynCrypt, stopCmd)
            saveTipo = TextTip.Text
            If yStopCBOs = True Then Exit Sub
            cboFirstListTips()
            cboFirstListTits()
            ynTextChg = False
            ' The placeholder replaces the text, and yesDocVisivel False blocks a second
            ' encryption and lets desCifrar run.
            rtfDoc.Text = "Texto cifrado!"
            yesDocVisivel = False
        Catch ex As Exception
            stopCmd = False
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message, vbExclamation, My.Application.Info.Title)
        End Try
        ' Runs after both success and failure, so the wait cursor is always reset.
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Unlike cmdCifrando, this handler clears the guard itself once desCifrar returns.
    ''' </summary>
    Private Sub cmdDecifrando_Click(sender As Object, e As EventArgs) Handles cmdDecifrando.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        desCifrar()
        stopCmd = False
    End Sub
    ''' <summary>
    ''' Decryption calls the same strEncryptMelorada routine as encryption, with the decrypt
    ''' password. The password counts as right only when the output starts with the 23-character RTF
    ''' header. Otherwise the document stays hidden, ynCrypt stays True and no message appears.
    ''' </summary>
    Private Sub desCifrar()
        Dim strDesCifrada As String = Nothing
        If yesDocVisivel = True Then Exit Sub
        If textDesCryptPassWord.Text.Trim = vbNullString Then msgBox_MaxChars() : Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            strDesCifrada = doBas.strEncryptMelorada(strCifrada, textDesCryptPassWord.Text)
            If Strings.Left(strDesCifrada, 23) <> "{\rtf1\ansi\ansicpg1252" Then
                ynCrypt = True
            ElseIf Strings.Left(strDesCifrada, 23) = "{\rtf1\ansi\ansicpg1252" Then
                strCifrada = strDesCifrada
                ' Loading the RTF raises TextChanged, which sets ynTextChg, so the flag is cleared
                ' after the load.
                rtfDoc.Rtf = strDesCifrada
                ynCrypt = False
                yesDocVisivel = True
                ynTextChg = False
            End If
        Catch ex As Exception
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shows the name of tip atualTip through doCif. Unless the title was picked from the title
    ''' combo (yTitFromCBO), the tip's first title is then opened.
    ''' </summary>
    Private Sub getTip()
        If stopCmd = True Then Exit Sub
        saveTipo = TextTip.Text
        TextTip.Text = doCif.strNomeTip(udtCif.hdlTip, udtCif.atualTip, udtCif.firstTit, udtCif.lastTit, udtCif.totalTitsInTip)
        getLabelsTip()
        If yTitFromCBO = False Then
            udtCif.atualTit = udtCif.firstTit
            getTit()
        End If
    End Sub

    ''' <summary>
    ''' Loads the current title record. The strCifrada and ynCrypt values read after strNomeTit
    ''' decide the display: plain records are loaded as RTF, while encrypted ones show the
    ''' placeholder and stay hidden until desCifrar. yStopCBOs is held during the load so handlers
    ''' that check it return early.
    ''' </summary>
    Private Sub getTit()
        If stopCmd = True Then Exit Sub
        stopCmd = True
        saveTipo = TextTip.Text
        yStopCBOs = True
        TextTit.Text = doCif.strNomeTit(udtCif.lenRtf, udtCif.hdlTit, udtCif.hdlRtf, udtCif.atualTit, udtCif.nextTit, udtCif.backTit, strCifrada, myDataRecCif, udtCif.numTitInTits, ynCrypt, stopCmd)
        myModulo()

        recNumber.Text = udtCif.atualTit
        If ynCrypt = False Then
            rtfDoc.Rtf = strCifrada
            yesDocVisivel = True
        ElseIf ynCrypt = True Then
            rtfDoc.Text = "Texto cifrado!"
            yesDocVisivel = False
        End If
        getLabelsTit()
        putAllFlagsFalse()
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Stores the visible document as the text of a new tip and its title. The returned length
    ''' becomes lenRtf, and both combos go back to their first page.
    ''' </summary>
    Private Sub addTip()
        strCifrada = rtfDoc.Rtf
        saveTipo = TextTip.Text
        udtCif.lenRtf = doCif.addNewTipLenDoc(TextTip.Text, TextTit.Text, udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf, udtCif.firstTit, udtCif.lastTit, udtCif.nextTit, udtCif.backTit, udtCif.totTips, udtCif.totTits, udtCif.atualTip, udtCif.atualTit, strCifrada, myDataRecCif, ynCrypt, stopCmd)
        If yStopCBOs = True Then Exit Sub
        myModulo()

        mMDIParent.my_Estatisticas()
        cboFirstListTips()
        cboFirstListTits()
    End Sub
    ''' <summary>
    ''' Like addTip, but for a new title. The tip combo keeps its current page through
    ''' cboRefreshTips, and the title list is rebuilt.
    ''' </summary>
    Private Sub addTit()
        strCifrada = rtfDoc.Rtf
        saveTipo = TextTip.Text
        udtCif.lenRtf = doCif.addNewTitLenDoc(TextTip.Text, TextTit.Text, udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf, udtCif.lastTit, udtCif.nextTit, udtCif.backTit, udtCif.totTits, udtCif.atualTip, udtCif.atualTit, strCifrada, myDataRecCif, udtCif.numTitInTits, ynCrypt, udtCif.totalTitsInTip, stopCmd)
        If yStopCBOs = True Then Exit Sub
        myModulo()

        mMDIParent.my_Estatisticas()
        cboRefreshTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Saves the visible document as a plain record with ynCrypt False. While the document is
    ''' hidden nothing is written, and the tip name box goes back to saveTipo.
    ''' </summary>
    Private Sub atualizar()
        If yesDocVisivel = False Then TextTip.Text = saveTipo : Exit Sub
        strCifrada = rtfDoc.Rtf
        ynCrypt = False
        doCif.upDateRecord(TextTip.Text, TextTit.Text, udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf, udtCif.atualTip, udtCif.atualTit, strCifrada, udtCif.lenRtf, ynCrypt, stopCmd)
        If yStopCBOs = True Then Exit Sub
        cboRefreshTips()
        cboRefreshTits()
    End Sub

    ''' <summary>
    ''' One handler covers the tip name, the title and the document, so an edit in any of them sets
    ''' ynTextChg.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles TextTip.TextChanged, TextTit.TextChanged, rtfDoc.TextChanged
        ynTextChg = True
    End Sub
    ''' <summary>
    ''' Only encrypted text is exported. While ynCrypt is True, strCifrada holds the ciphertext, and
    ''' it is written to the chosen .crypt file. A cancelled dialog releases the guard and writes
    ''' nothing.
    ''' </summary>
    Private Sub mnuSaveRtfCrypt_Click(sender As Object, e As EventArgs) Handles mnuSaveRtfCrypt.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        If ynCrypt = False Then
            MsgBox("Texto não cifrado ou Texto Visível!", vbExclamation, My.Application.Info.Title)
        Else
            dlgSave.Filter = "tipo crypt |*.crypt"
            dlgSave.FileName = Nothing
            If dlgSave.ShowDialog() = DialogResult.OK Then
                ' udt.sTit is reused here to carry the chosen path to saveDocCrypt.
                udt.sTit = dlgSave.FileName
            Else : stopCmd = False : Exit Sub
            End If
            doCif.saveDocCrypt(udt.sTit, strCifrada)
        End If
        stopCmd = False
    End Sub

End Class
