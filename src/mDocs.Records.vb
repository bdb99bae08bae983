' Browses, edits, adds and searches Tip records, each grouping Tit records with RTF content, by
' calling the doDoc routines that read and write them. Navigation and search handlers first call
' chkChgs, which saves any pending edit, then move udtDoc.atualTip or atualTit and reload through
' getTip and getTit. getTip loads a Tip and, unless yTitFromCBO is set, its first Tit; getTit
' fills the title, the RTF and the labels. The shared flags act as guards: stopCmd stops
' re-entrant loads and searches, and yStopCBOs stops combo-list refreshes while records are being
' changed.
Imports System.IO
Imports caSharp.ExtendedRichTextBox
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports GreatMark
Partial Public Class mDocs
    Inherits Form

    ''' <summary>
    ''' Paints the whole strip with a light gray to white vertical gradient; Using disposes the
    ''' brush on every repaint.
    ''' </summary>
    Private Sub ToolStrip_Paint(sender As Object, e As PaintEventArgs) Handles ToolStrip.Paint
        Dim g As Graphics = e.Graphics
        Dim rect As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        Using brush As New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.LightGray, Color.White, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(brush, rect)
        End Using
    End Sub


    ''' <summary>
    ''' When minimized, RestoreBounds is saved so the next Load restores the normal window rather
    ''' than the minimized one.
    ''' </summary>
    Private Sub mDocuments_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.locDocs = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeDocs = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
        ' Set before chkChgs so that a pending save skips the combo refresh in atualizar, addTip
        ' and addTit while the form closes.
        yStopCBOs = True
        ynLoadDocs = False
        chkChgs()
        rtfDoc.Rtf = Nothing
        mMDIParent.txtModulo.Text = "Fecho Documentos"
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Restores the saved bounds, then sets defaults before iniLoadDoc; cboSch index 1 makes
    ''' searchAny select its match in TextTit.
    ''' </summary>
    Private Sub mDocuments_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = My.Settings.locDocs
        Me.Size = My.Settings.sizeDocs

        WordWrapTrue.Checked = True
        fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1  'selecionar pesquisa no Titulo

        iniLoadDoc()

    End Sub
    ''' <summary>
    ''' Opens at Tip 1, loads it and its first Tit, then fills both combo lists and shows the data
    ''' folder.
    ''' </summary>
    Private Sub iniLoadDoc()
        udtDoc.atualTip = 1
        getTip()
        cboFirstListTips()
        cboFirstListTits()
        txtPath.Text = "Pasta: " & udtDoc.path
        rtfDoc.BackColor = My.Settings.rtfDoc_BackColor

    End Sub

    ''' <summary>
    ''' Clicking or focusing the form reports this module to the parent again.
    ''' </summary>
    Private Sub mDocs_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Documentos"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mDocs_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Documentos"
        mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Pushes the date of the loaded record to the parent's dataRec box.
    ''' </summary>
    Private Sub myModulo()  'controlos e labels

        mMDIParent.dataRec.Text = myDataRecDoc
        mMDIParent.txtModulo.Text = "Módulo Documentos"
        testes()
    End Sub

    ''' <summary>
    ''' Each Tit navigation handler calls chkChgs first, so an edit is stored before the record is
    ''' replaced. Bounds are firstTit and lastTit, which getTip fills for the current Tip, so moves
    ''' stay inside that Tip.
    ''' </summary>
    Private Sub firstTit_Click(sender As Object, e As EventArgs) Handles firstTit.Click
        chkChgs()
        If udtDoc.atualTit = udtDoc.firstTit Then Exit Sub
        udtDoc.atualTit = udtDoc.firstTit
        getTit()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) Handles previousTit.Click
        chkChgs()
        If udtDoc.atualTit = udtDoc.firstTit Then Exit Sub
        udtDoc.atualTit = udtDoc.backTit
        getTit()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) Handles nextTit.Click
        chkChgs()
        If udtDoc.atualTit = udtDoc.lastTit Then Exit Sub
        udtDoc.atualTit = udtDoc.nextTit
        getTit()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) Handles lastTit.Click
        chkChgs()
        If udtDoc.atualTit = udtDoc.lastTit Then Exit Sub
        udtDoc.atualTit = udtDoc.lastTit
        getTit()
    End Sub
    ''' <summary>
    ''' stopCmd is held during chkChgs so that a repeated click is ignored while saving. Without a
    ''' login licence, new entries stop once totTits reaches 10; this counts Tits even when adding a
    ''' Tip.
    ''' </summary>
    Private Sub newTip_Click(sender As Object, e As EventArgs) Handles newTip.Click
        If stopCmd = True Then Exit Sub
        stopCmd = True
        chkChgs()
        stopCmd = False
        If udtLic.ylicenca_FromLogin = False And udtDoc.totTits >= 10 Then
            msgBox10Maximo()
            Exit Sub
        End If
        newTipClik()
    End Sub

    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles newTit.Click

        If stopCmd = True Then Exit Sub

        stopCmd = True
        chkChgs()
        stopCmd = False
        If udtLic.ylicenca_FromLogin = False And udtDoc.totTits >= 10 Then
            msgBox10Maximo()
            Exit Sub
        End If
        newTitClik()

    End Sub

    ''' <summary>
    ''' Acts only when text changed. If the save would exceed the size limit on bdDocRtfs, the edit
    ''' is dropped and Tip 1 is reloaded; stopCmd is cleared for that getTip and then restored to
    ''' the caller's value. Otherwise a new Tip wins over a new Tit, which wins over updating the
    ''' current record, and the flags are cleared so the same edit is not saved twice.
    ''' </summary>
    Private Sub chkChgs()
        If ynTextChg = True Then
            udt.yn = ynFileLenMax(udtDoc.path & "bdDocRtfs", rtfDoc)
            If udt.yn = True Then
                msgBox_Max2Gb()
                udtDoc.atualTip = 1
                Dim ynStopCmd As Boolean = stopCmd
                stopCmd = False
                getTip()
                stopCmd = ynStopCmd
            Else

                If ynAddTip = True Then
                    addTip()

                ElseIf ynAddTit = True Then
                    addTit()

                ElseIf ynTextChg = True Then
                    atualizar()
                End If
                putAllFlagsFalse()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only prepares the form; ynAddTip makes the next chkChgs call addTip. With 4 Tips stored, the
    ''' form shows 5 and "de 5". The new Tip starts with one Tit, and recNumber shows totTits + 1.
    ''' </summary>
    Private Sub newTipClik()
        ynAddTip = True
        mMDIParent.dataRec.Text = Date.Now
        myDataRecDoc = mMDIParent.dataRec.Text
        clearDocs()
        TextTip.Text = Nothing
        numTip.Text = udtDoc.totTips + 1
        totTips.Text = "de " & udtDoc.totTips + 1
        numTitInTits.Text = 1
        udtDoc.totalTitsInTip = 1  'num total de Titulos
        totTits.Text = "de 1"
        TextTip.Focus()
        recNumber.Text = udtDoc.totTits + 1

    End Sub

    ''' <summary>
    ''' Numbering counts within the current Tip: with 3 Tits in it, the form shows 4 and "de 4".
    ''' ynAddTit makes the next chkChgs call addTit.
    ''' </summary>
    Private Sub newTitClik()
        ynAddTit = True
        clearDocs()

        mMDIParent.dataRec.Text = Date.Now
        myDataRecDoc = mMDIParent.dataRec.Text
        numTitInTits.Text = udtDoc.totalTitsInTip + 1
        totTits.Text = "de " & udtDoc.totalTitsInTip + 1
        TextTit.Focus()
        recNumber.Text = udtDoc.totTits + 1
    End Sub

    Private Sub delTit_Click(sender As Object, e As EventArgs) Handles delTit.Click
        If msgBox_DelTexto() = vbNo Then Exit Sub
        clearDocs()

    End Sub

    Private Sub delTip_Click(sender As Object, e As EventArgs) Handles delTip.Click
        If msgBox_DelTexto() = vbNo Then Exit Sub
        clearDocs()
        TextTip.Text = Nothing
    End Sub

    ''' <summary>
    ''' yForward sets the direction that searchFirstPos uses.
    ''' </summary>
    Private Sub atrasSch_Click(sender As Object, e As EventArgs) Handles atrasSch.Click
        yForward = False
        searchAny()
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub

    ''' <summary>
    ''' Tip numbers run from 1 to totTips; every handler saves pending edits before moving.
    ''' </summary>
    Private Sub firstTip_Click(sender As Object, e As EventArgs) Handles firstTip.Click
        chkChgs()
        If udtDoc.atualTip = 1 Then Exit Sub
        udtDoc.atualTip = 1
        getTip()
    End Sub

    Private Sub previousTip_Click(sender As Object, e As EventArgs) Handles previousTip.Click
        chkChgs()
        If udtDoc.atualTip = 1 Then Exit Sub
        udtDoc.atualTip -= 1
        getTip()
    End Sub

    Private Sub nextTip_Click(sender As Object, e As EventArgs) Handles nextTip.Click
        chkChgs()
        If udtDoc.atualTip = udtDoc.totTips Then Exit Sub
        udtDoc.atualTip += 1
        getTip()
    End Sub

    Private Sub lastTip_Click(sender As Object, e As EventArgs) Handles lastTip.Click
        chkChgs()
        If udtDoc.atualTip = udtDoc.totTips Then Exit Sub
        udtDoc.atualTip = udtDoc.totTips
        getTip()
    End Sub

    '-----------------------GETS, PUTS , ADDs, ATUALIZAR---------------------

    Private Sub getTip()
        ' strNomeTip returns the Tip name, given the Tip handle, first and last Tit and Tit count.
        ' When the Tit was picked from a combo (yTitFromCBO), the current Tit is kept rather than
        ' reset to the first.
        If stopCmd = True Then Exit Sub
        TextTip.Text = doDoc.strNomeTip(udtDoc.hdlTip, udtDoc.atualTip, udtDoc.firstTit, udtDoc.lastTit, udtDoc.totalTitsInTip)  'serve para verificar se o Tip existe
        If yTitFromCBO = False Then
            udtDoc.atualTit = udtDoc.firstTit
            getTit()
        End If

        getLabelsTip()

    End Sub

    ''' <summary>
    ''' stopCmd and yStopCBOs are raised before the text boxes and RTF are filled, so that events
    ''' raised by loading neither start another load nor rebuild the lists. putAllFlagsFalse
    ''' afterwards keeps the loaded text from counting as an edit.
    ''' </summary>
    Private Sub getTit() 'updates hdlRTfs
        If stopCmd = True Then Exit Sub
        stopCmd = True
        yStopCBOs = True
        TextTit.Text = doDoc.strNomeTit(udtDoc.lenRtf, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.atualTit, udtDoc.nextTit, udtDoc.backTit, rtfDoc.Rtf, myDataRecDoc, udtDoc.numTitInTits, stopCmd) 'retorna texto ate' seis letras para fazer o somatorio
        myModulo()
        recNumber.Text = udtDoc.atualTit
        getLabelsTit()
        putAllFlagsFalse()
        yStopCBOs = False
    End Sub

    ''' <summary>
    ''' Writes the Tip name, Tit name and RTF back for the current record. The combo lists are
    ''' rebuilt only when yStopCBOs is False, so a save during closing or searching leaves them
    ''' untouched.
    ''' </summary>
    Private Sub atualizar()
        doDoc.upDateRecord(TextTip.Text, TextTit.Text, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.atualTip, udtDoc.atualTit, rtfDoc.Rtf, udtDoc.lenRtf, stopCmd)
        '------------------------para actualizar lista CBO-----------------------------------------------------------
        If yStopCBOs Then Exit Sub  'yStopCBOs retorara' TRUE
        cboRefreshTips()
        cboRefreshTits()
    End Sub

    ''' <summary>
    ''' The returned length becomes udtDoc.lenRtf. After the store, statistics and both lists are
    ''' rebuilt unless yStopCBOs is set.
    ''' </summary>
    Private Sub addTip()
        udtDoc.lenRtf = doDoc.addNewTipLenDoc(TextTip.Text, TextTit.Text, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.firstTit, udtDoc.lastTit, udtDoc.nextTit, udtDoc.backTit, udtDoc.totTips, udtDoc.totTits, udtDoc.atualTip, udtDoc.atualTit, rtfDoc.Rtf, myDataRecDoc, stopCmd)
        If yStopCBOs Then Exit Sub
        myModulo()
        mMDIParent.my_Estatisticas()
        cboFirstListTips()  'vai fazer novo addition-
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' The Tip list is only refreshed here, while the Tit list is rebuilt so that the new Tit
    ''' appears.
    ''' </summary>
    Private Sub addTit()
        udtDoc.lenRtf = doDoc.addNewTitLenDoc(TextTip.Text, TextTit.Text, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.lastTit, udtDoc.nextTit, udtDoc.backTit, udtDoc.totTits, udtDoc.atualTip, udtDoc.atualTit, rtfDoc.Rtf, myDataRecDoc, udtDoc.numTitInTits, udtDoc.totalTitsInTip, stopCmd)
        If yStopCBOs Then Exit Sub
        myModulo()
        mMDIParent.my_Estatisticas()
        cboRefreshTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' An empty search text ends the search at once; otherwise addCobs records the text in
    ''' udt.strSearch.
    ''' </summary>
    Private Sub searchAny()

        If stopCmd = True Then Exit Sub
        stopCmd = True

        If txProcurar.Text = Nothing Then
            stopCmd = False
            Exit Sub
        Else
            addCobs(txProcurar, udt.strSearch)
        End If

        indexSch = cboSch.SelectedIndex
        ' Pending edits are saved first so that the search sees current data.
        chkChgs()

        ' With fewer than 3 Tits stored, no search runs.
        If udtDoc.totTits < 3 Then
            stopCmd = False
            Exit Sub
        End If
        startTimeSearching()  'start timer
        yStopCBOs = True
        Cursor.Current = Cursors.WaitCursor
        ' Returns the match position, or a negative value when none is found, and loads the
        ' matching record into the form.
        posFind = doDoc.searchFirstPos(udt.strSearch, yForward, udtDoc.atualTip, udtDoc.atualTit, udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf, udtDoc.totTips, udtDoc.totTits, udtDoc.firstTit, udtDoc.lastTit, udtDoc.nextTit, udtDoc.backTit, TextTip.Text, TextTit.Text, rtfDoc.Rtf, udtDoc.totalTitsInTip, udtDoc.lenRtf, indexSch, mMDIParent.dataRec.Text, udtDoc.numTitInTits, recNumber.Text, stopCmd)

        Cursor.Current = Cursors.Default

        If posFind < 0 Then
        Else
            myDataRecDoc = mMDIParent.dataRec.Text
            Try
                If posFind < 0 Then
                Else
                    Select Case indexSch
                        Case Is = 0 'Tip
                            ' Field positions are treated as 1-based, so 1 is subtracted: a
                            ' posFind of 3 selects from character index 2.
                            Me.TextTip.Select(posFind - 1, udt.strSearch.Length)
                            Me.TextTip.Focus()
                        Case Is = 1
                            Me.TextTit.Select(posFind - 1, udt.strSearch.Length)
                            Me.TextTit.Focus()
                        Case Is = 2
                            'pesquisar so no rtf
                            posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                            rtfDoc.Select(posFind, udt.strSearch.Length)
                            rtfDoc.Focus()

                        Case Is = 3
                            mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                            mMDIParent.dataRec.Focus()

                        Case 4
                            Me.recNumber.Select(posFind - 1, udt.strSearch.Length)
                            Me.recNumber.Focus()
                    End Select


                End If
            Catch ex As Exception
            End Try

            getLabelsTip()  ' updates labels
            getLabelsTit()  ' updates labels
        End If

        ' Reports the search result and elapsed time, then releases the guards raised at the
        ' start.
        timeSearching(posFind, totTime)
        stopCmd = False
        yStopCBOs = False
        putAllFlagsFalse()
    End Sub

End Class
