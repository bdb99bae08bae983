' Implements the record-store commands of the encrypted-records form: saving, opening another
' store folder, zip export and import, searching, sorting, compacting, adding and browsing
' categories and titles, and editing the rich-text document. Most handlers first call chkChgs,
' which writes pending edits of the current record before anything else reads or replaces it. The
' shared stopCmd flag blocks a second long command from starting while one runs. Navigation
' changes udtCif.atualTip or udtCif.atualTit and then reloads through getTip or getTit. yStopCBOs
' is raised around programmatic changes to rtfDoc and the fields.
Imports caBasic
Imports GreatMark
Imports caSharp

Partial Public Class mEncrypted
    Inherits System.Windows.Forms.Form


    Private Sub salvarComprimindo_Click(sender As Object, e As EventArgs) Handles salvarComprimindo.Click
        If stopCmd Then Exit Sub
        stopCmd = True

        ' When ynCrypt is set, rtfDoc holds only the placeholder text, so there is nothing real to
        ' save.
        If ynCrypt Then
            MsgBox("'Texto cifrado!'", MsgBoxStyle.Exclamation, My.Application.Info.Title)
        Else
            ' The selection is copied into the shared cxLogin.rtfTmp box, and the save dialog
            ' writes that box.
            selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
            save_DialogRTF_TXT_GZ(cxLogin.rtfTmp)
        End If

        stopCmd = False
    End Sub

    Private Sub abrirDataBase_Click(sender As Object, e As EventArgs) _
                            Handles abrirDataBase.Click

        ' Pending edits are written to the store that is still open, before it is closed and
        ' replaced.
        chkChgs()

        gsFindText = pathPasta(udtCif.path)
        ' An empty result means the folder dialog was cancelled, and the current store stays open.
        If gsFindText = vbNullString Then Exit Sub

        ' The old store is closed before udtCif.path changes, so the close still acts on the old
        ' folder.
        closeCif()

        udtCif.path = gsFindText
        ' The new folder is kept in user settings, as well as in udtCif.path.
        My.Settings.locOutraPastaCif = udtCif.path

        cxLogin.load_Cifs()

        iniLoadCif()

    End Sub

    Private Sub exportarDip_Click(sender As Object, e As EventArgs) _
                                Handles exportarDip.Click

        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()

        ' pathPasta returns the folder picked for the archive, or an empty string when cancelled.
        ' In that case nothing is exported.
        gsFindText = pathPasta(udtCif.path)
        If gsFindText = vbNullString Then
        Else
            toExportar(gsFindText)
        End If

        stopCmd = False
    End Sub

    Private Sub importarDip_Click(sender As Object, e As EventArgs) _
                            Handles importarDip.Click

        If stopCmd Then Exit Sub
        stopCmd = True

        chkChgs()

        ' The picked zip path is used as it stands. An empty string means no file was chosen.
        gsFindText = strFileNameOpenDlgZip()
        If gsFindText = vbNullString Then
        Else
            toImportar(gsFindText)
        End If

        stopCmd = False
    End Sub

    ''' <summary>
    ''' Exports only the current category: doCif.doExportar writes its records into a staging
    ''' folder, which is then zipped into path_Out. The staging folder is always removed afterwards.
    ''' </summary>
    Public Sub toExportar(path_Out As String)

        Cursor.Current = Cursors.WaitCursor

        ' The staging folder is pathApl plus DataBase\. toImportar and doImp rely on the same
        ' layout.
        udt.cboTit = pathApl & "DataBase\"
        doCif.doExportar(udt.cboTit, udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf,
             udtCif.atualTip)

        Cursor.Current = Cursors.Default

        ' The archive name is built from the category's title count and number. Example: 5 titles
        ' in category 3 give "5 Cifrado(s) - Tipo 3.zip".
        udt.pathFile = udtCif.totalTitsInTip & " Cifrado(s) - Tipo " & _
             udtCif.atualTip & ".zip"
        ' The name is appended directly, so path_Out must already end with a path separator.
        path_Out = path_Out & udt.pathFile

        Try
            ' includeBaseDirectory is True, so the entries sit under DataBase/ inside the archive.
            ' Extracting into pathApl then rebuilds pathApl\DataBase\.
            IO.Compression.ZipFile.CreateFromDirectory(udt.cboTit, path_Out,
                IO.Compression.CompressionLevel.Optimal, True)

        Catch ex As Exception
            MessageBox.Show("Problemas na exportação: " & vbNewLine & ex.Message,
                    My.Application.Info.Title)
            ' On a zip error the staging folder is removed here before leaving.
            Try
                My.Computer.FileSystem.DeleteDirectory(udt.cboTit,
                                                       FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch
            End Try
            Exit Sub
        End Try

        ' After the archive was written, the staging folder is removed.
        Try
            My.Computer.FileSystem.DeleteDirectory(udt.cboTit,
                                                       FileIO.DeleteDirectoryOption.DeleteAllContents)

            MsgBox("Exportação feita com sucesso!", MsgBoxStyle.Exclamation,
                       My.Application.Info.Title)
        Catch ex As Exception
            MessageBox.Show("Problemas: " & vbNewLine & ex.Message,
                    My.Application.Info.Title)
        End Try
    End Sub

    ''' <summary>
    ''' Extracts an exported archive into pathApl, which recreates pathApl\DataBase\, and then hands
    ''' off to doImp to merge it.
    ''' </summary>
    Public Sub toImportar(zip_Path As String)

        udt.cboTit = pathApl
        Try
            ' ExtractToDirectory fails if an extracted file already exists. A DataBase folder left
            ' in pathApl would therefore block the import.
            IO.Compression.ZipFile.ExtractToDirectory(zip_Path, udt.cboTit)
        Catch ex As Exception
            MessageBox.Show("Problemas na Importação: " & vbNewLine & ex.Message,
                    My.Application.Info.Title)
            ' stopCmd is left as importarDip_Click set it, and that handler clears it after this
            ' returns.
            Exit Sub
        End Try

        doImp()
    End Sub

    ''' <summary>
    ''' Merges the extracted DataBase folder into the open store as one new category, then deletes
    ''' the folder and reloads the category and title lists.
    ''' </summary>
    Private Sub doImp()

        Cursor.Current = Cursors.WaitCursor

        udt.cboTit = pathApl & "DataBase\"

        udt.yn = False

        Try
            ' doCif.ynImportar gets the staging folder and the store handles and counts. Its
            ' result tells whether a category was added.
            udt.yn = doCif.ynImportar(udt.cboTit, udtCif.hdlTip,
                udtCif.hdlTit, udtCif.hdlRtf, udtCif.totTips, udtCif.totTits)

            If udt.yn Then
                ' The total label is refreshed only on success and reads udtCif.totTips after the
                ' call.
                totTips.Text = "de " & udtCif.totTips
                MsgBox("Importação feita com sucesso: " & vbNewLine &
                            "um Tipo foi adicionado!", MsgBoxStyle.Exclamation,
                            My.Application.Info.Title)
            End If

        Catch ex As Exception
            ' Any exception from the merge gets this one generic message, and the real message is
            ' not shown.
            MsgBox("Nenhuma Importação!", MsgBoxStyle.Critical,
                      My.Application.Info.Title)
        End Try

        Cursor.Current = Cursors.Default

        Try
            ' The staging folder is deleted on every outcome, so a later import can extract again.
            ' A failed delete is ignored.
            My.Computer.FileSystem.DeleteDirectory(udt.cboTit,
                                                 FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try

        stopCmd = False

        ' The current category and both combo lists are reloaded, so an added category shows up.
        getTip()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Searches the field picked in cboSch, in the direction set in yForward, and loads the record
    ''' that matches. The match is then selected inside the field it was found in.
    ''' </summary>
    Private Sub searchAny()

        If stopCmd Then Exit Sub
        stopCmd = True

        ' An empty search box does nothing, and pending edits stay pending.
        If txProcurar.Text = Nothing Then
            stopCmd = False : Exit Sub
        Else
            ' The search text is added to the combo's history through addCobs. The field index is
            ' read from cboSch before pending edits are saved.
            addCobs(txProcurar, udt.strSearch)
            indexSch = cboSch.SelectedIndex

            chkChgs()

            ' With fewer than 3 titles in the store, no search runs, but the timer and flags below
            ' are still reset.
            If udtCif.totTits < 3 Then
            Else
                startTimeSearching()

                ' yStopCBOs is held up while the search moves through records and fills the
                ' fields, and it is cleared at the end.
                yStopCBOs = True

                Cursor.Current = Cursors.WaitCursor

                ' doCif.searchFirstPos returns the position of the match, counted from 1 as the
                ' Select calls show, or a negative value when nothing matches. It receives the
                ' record state and the form fields it fills in.
                posFind = doCif.searchFirstPos(udt.strSearch, yForward,
                    udtCif.atualTip,
                    udtCif.atualTit, udtCif.hdlTip, udtCif.hdlTit,
                    udtCif.hdlRtf, udtCif.totTips, udtCif.totTits,
                    udtCif.firstTit, udtCif.lastTit, udtCif.nextTit,
                    udtCif.backTit, TextTip.Text, TextTit.Text,
                    strCifrada, udtCif.totalTitsInTip, udtCif.lenRtf,
                    indexSch, mMDIParent.dataRec.Text, udtCif.numTitInTits,
                    ynCrypt, recNumber.Text, stopCmd)

                Cursor.Current = Cursors.Default

                If posFind < 0 Then
                Else
                    ' The loaded record's date is remembered in myDataRecCif, as in newTipClik and
                    ' newTitClik.
                    myDataRecCif = mMDIParent.dataRec.Text
                    ' An encrypted record shows only a placeholder. yesDocVisivel then goes False,
                    ' and bEditarDocs_Click ignores it.
                    If ynCrypt Then rtfDoc.Text = "Texto cifrado!" Else rtfDoc.Rtf = strCifrada
                    yesDocVisivel = Not ynCrypt

                    Try

                        If posFind >= 0 Then

                            ' indexSch picks the field that matched: 0 category text, 1 title
                            ' text, 2 document, 3 record date, 4 record number. Example: posFind 5
                            ' in TextTip selects from index 4.
                            Select Case indexSch

                                Case 0
                                    TextTip.Select(posFind - 1, udt.strSearch.Length)
                                    TextTip.Focus()

                                Case 1
                                    TextTit.Select(posFind - 1, udt.strSearch.Length)
                                    TextTit.Focus()

                                Case 2

                                    ' For the document, the match is searched again in rtfDoc from
                                    ' the start, and that index is counted from 0. So the first
                                    ' occurrence is selected.
                                    posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                                    rtfDoc.Select(posFind, udt.strSearch.Length)
                                    rtfDoc.Focus()

                                Case 3
                                    mMDIParent.dataRec.Select(posFind - 1,
                                        udt.strSearch.Length)
                                    mMDIParent.dataRec.Focus()

                                Case 4
                                    recNumber.Select(posFind - 1, udt.strSearch.Length)
                                    recNumber.Focus()

                            End Select
                        End If
                    Catch ex As Exception

                    End Try

                    getLabelsTip()
                    getLabelsTit()
                End If

                ' timeSearching gets posFind, which case 2 may have replaced with the rtfDoc
                ' index.
                timeSearching(posFind, totTime)
            End If
        End If

        stopCmd = False
        yStopCBOs = False
        ' The loaded record replaced the fields, so the change flags are cleared and chkChgs will
        ' not save them.
        putAllFlagsFalse()
    End Sub

    Private Sub sortTips_Click(sender As Object, e As EventArgs) Handles _
                        sortTips.Click

        If stopCmd Then Exit Sub
        stopCmd = True

        ' Pending edits are saved before the categories are reordered.
        chkChgs()

        Cursor.Current = Cursors.WaitCursor

        ' stopCmd is passed to doCif.sortTips. This handler does not clear it afterwards, unlike
        ' the other handlers that set it.
        doCif.sortTips(udtCif.hdlTip, udtCif.totTips, stopCmd)

        Cursor.Current = Cursors.Default

        getTip()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    Private Sub sortTits_Click(sender As Object, e As EventArgs) Handles _
                                            sortTits.Click

        If stopCmd Then Exit Sub

        ' This handler tests stopCmd but never sets it, and passes it to doCif.sortTits.
        chkChgs()

        Cursor.Current = Cursors.WaitCursor

        ' Only the titles of the current category are sorted, starting from udtCif.firstTit over
        ' udtCif.totalTitsInTip entries.
        doCif.sortTits(udtCif.hdlTit, udtCif.totalTitsInTip,
            udtCif.firstTit, stopCmd)

        Cursor.Current = Cursors.Default

        getTit()
        cboFirstListTips()
        cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Compacts the store files through doCif.totalTipsDefrag. It also removes records when
    ''' ynRemoverRec is set, in which case it asks for confirmation first.
    ''' </summary>
    Private Sub DefragRegistros()

        If ynRemoverRec Then
            ' 7 is MsgBoxResult.No. Declining clears stopCmd and ends without touching the store.
            gintfilterIndex = msgBox_Desfra()
            If gintfilterIndex = 7 Then
                stopCmd = False
                Exit Sub
            End If
        End If

        ' chkChgs runs after the confirmation, so a declined removal leaves pending edits unsaved.
        chkChgs()

        ' UseWaitCursor is used here instead of Cursor.Current, which the other long commands use.
        UseWaitCursor = True
        doCif.totalTipsDefrag(udtCif.path,
            udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf, udtCif.totTips,
            udtCif.totTits, ynRemoverRec, stopCmd)
        UseWaitCursor = False
        ' posFind holds the title count taken before compaction (set in yesRemoveRec_Click). If
        ' the count dropped, the current index is clamped. Example: 8 categories become 6, so
        ' atualTip 7 becomes 6.
        If posFind > udtCif.totTits Then
            If udtCif.atualTip > udtCif.totTips Then udtCif.atualTip = udtCif.totTips

            mMDIParent.my_Estatisticas()

            cboFirstListTips()
            cboFirstListTits()
        End If

        ' The current category is reloaded whether or not the count changed.
        getTip()
    End Sub

    Private Sub noRemoverRec_Click(sender As Object, e As EventArgs) _
                                Handles noRemoverRec.Click

        If stopCmd Then Exit Sub

        stopCmd = True
        ' noRemoverRec does not set posFind, so DefragRegistros compares whatever value posFind
        ' last held.
        ynRemoverRec = False
        DefragRegistros()
    End Sub

    Private Sub yesRemoveRec_Click(sender As Object, e As EventArgs) _
                                Handles yesRemoveRec.Click

        If stopCmd Then Exit Sub

        stopCmd = True
        ynRemoverRec = True
        ' Remembers the title count so DefragRegistros can tell whether records were
        ' removed.
        posFind = udtCif.totTits
        DefragRegistros()
    End Sub

    ''' <summary>
    ''' Central save step: it acts only when ynTextChg is set. It then adds a new category, adds a
    ''' new title or updates the current record, in that order of priority.
    ''' </summary>
    Private Sub chkChgs()

        If Not ynTextChg Then Exit Sub

        ' ynFileLenMax checks the bdCifRtfs file in the store folder against rtfDoc. When it
        ' returns True, nothing is written.
        udt.yn = ynFileLenMax(udtCif.path & "bdCifRtfs", rtfDoc)

        If udt.yn Then
            msgBox_Max2Gb()

            ' On the size limit, the view goes back to category 1, so the pending edits are
            ' replaced by stored content.
            udtCif.atualTip = 1

            ' stopCmd is cleared only around getTip and then put back, so the caller's lock is
            ' kept.
            Dim ynStopCmd As Boolean = stopCmd
            stopCmd = False
            getTip()
            stopCmd = ynStopCmd
        Else
            ' ynAddTip and ynAddTit are reached only when ynTextChg is also set, so a new blank
            ' record with no edits is never written.
            If ynAddTip Then
                addTip()
            ElseIf ynAddTit Then
                addTit()
            ElseIf ynTextChg Then
                atualizar()
            End If

            ' Flags are cleared only after a write. In the size-limit branch they stay set.
            putAllFlagsFalse()
        End If
    End Sub

    ''' <summary>
    ''' Prepares the form for a new category without writing anything. The labels show the numbers
    ''' it will get once chkChgs adds it.
    ''' </summary>
    Private Sub newTipClik()

        ynAddTip = True

        mMDIParent.dataRec.Text = DateTime.Now
        myDataRecCif = mMDIParent.dataRec.Text

        clearDocs()
        TextTip.Text = Nothing

        ' Example: with 4 categories, the new one shows as 5 of 5.
        numTip.Text = udtCif.totTips + 1

        totTips.Text = "de " & udtCif.totTips + 1

        numTitInTits.Text = 1
        totTits.Text = "de 1"
        ' A new category starts with one title, so its title count is set to 1 right away.
        udtCif.totalTitsInTip = 1

        TextTip.Focus()

        ' The record number is the store-wide title count plus 1.
        recNumber.Text = udtCif.totTits + 1
    End Sub

    Private Sub newTitClik()

        ynAddTit = True

        clearDocs()

        mMDIParent.dataRec.Text = DateTime.Now
        myDataRecCif = mMDIParent.dataRec.Text

        ' The new title is numbered after the current category's last title, and its total is
        ' raised by one.
        numTitInTits.Text = udtCif.totalTitsInTip + 1
        totTits.Text = "de " & udtCif.totalTitsInTip + 1

        TextTit.Focus()

        recNumber.Text = udtCif.totTits + 1
    End Sub

    Private Sub putAllFlagsFalse()

        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub

    ''' <summary>
    ''' Empties the title and the document and resets the ruler, indents, tabs and colors. yStopCBOs
    ''' stays raised meanwhile.
    ''' </summary>
    Private Sub clearDocs()

        yStopCBOs = True

        ynCrypt = False
        yesDocVisivel = True
        strCifrada = Nothing

        TextTit.Text = Nothing
        rtfDoc.Rtf = Nothing

        ' The indent and tab settings below act on the selection, so the caret is placed at the
        ' start of the now empty document.
        rtfDoc.Select(0, 0)

        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0

        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0

        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing

        ' The document colors come from the saved settings that cxCorTexto_Click and
        ' cxCorFundo_Click write.
        rtfDoc.BackColor = My.Settings.rtfCif_BackColor
        rtfDoc.ForeColor = My.Settings.rtfCif_ForeColor

        yStopCBOs = False
    End Sub

    Private Sub getLabelsTip()

        numTip.Text = udtCif.atualTip
        totTips.Text = "de " & udtCif.totTips
    End Sub

    Private Sub getLabelsTit()

        numTitInTits.Text = udtCif.numTitInTits
        totTits.Text = "de " & udtCif.totalTitsInTip
    End Sub

    '----------- Movimentação dos Títulos do Tipo ----
    Private Sub firstTit_Click(sender As Object, e As EventArgs) _
                            Handles firstTit.Click
        ' Pending edits are saved before moving, even when the title does not change.
        chkChgs()
        ' Titles form a chain through firstTit, lastTit, nextTit and backTit. Moving sets atualTit
        ' to one of these, and getTit loads it.
        If udtCif.atualTit = udtCif.firstTit Then Exit Sub
        udtCif.atualTit = udtCif.firstTit
        getTit()
    End Sub

    Private Sub previousTit_Click(sender As Object, e As EventArgs) _
                            Handles previousTit.Click
        chkChgs()
        If udtCif.atualTit = udtCif.firstTit Then Exit Sub
        udtCif.atualTit = udtCif.backTit
        getTit()
    End Sub

    Private Sub nextTit_Click(sender As Object, e As EventArgs) _
                            Handles nextTit.Click
        chkChgs()
        If udtCif.atualTit = udtCif.lastTit Then Exit Sub
        udtCif.atualTit = udtCif.nextTit
        getTit()
    End Sub

    Private Sub lastTit_Click(sender As Object, e As EventArgs) _
                            Handles lastTit.Click
        chkChgs()
        If udtCif.atualTit = udtCif.lastTit Then Exit Sub
        udtCif.atualTit = udtCif.lastTit
        getTit()
    End Sub

    '----------- Deleção ------------
    Private Sub delTip_Click(sender As Object, e As EventArgs) Handles _
                        delTip.Click

        ' 7 is MsgBoxResult.No. On Yes, only the editor fields are cleared. This handler sets no
        ' flag and does not write the store.
        If msgBox_DelTexto() = 7 Then Exit Sub

        clearDocs()
        TextTip.Text = Nothing
    End Sub

    Private Sub delTit_Click(sender As Object, e As EventArgs) _
                                            Handles delTit.Click
        If msgBox_DelTexto() = 7 Then Exit Sub
        clearDocs()
    End Sub

    '----------- Pesquisa e Substituição ----
    Private Sub atrasSch_Click(sender As Object, e As EventArgs) _
                            Handles atrasSch.Click
        yForward = False
        searchAny()
    End Sub

    Private Sub frenteSch_Click(sender As Object, e As EventArgs) _
                            Handles frenteSch.Click
        yForward = True
        searchAny()
    End Sub

    '----------- Movimentação dos Tipos ----
    Private Sub firstTip_Click(sender As Object, e As EventArgs) _
                            Handles firstTip.Click
        chkChgs()
        ' Categories are numbered 1 to udtCif.totTips, so moving between them is plain index
        ' arithmetic, kept within those bounds.
        If udtCif.atualTip = 1 Then Exit Sub
        udtCif.atualTip = 1
        getTip()
    End Sub

    Private Sub previousTip_Click(sender As Object, e As EventArgs) _
                            Handles previousTip.Click
        chkChgs()
        If udtCif.atualTip = 1 Then Exit Sub
        udtCif.atualTip -= 1
        getTip()
    End Sub

    Private Sub nextTip_Click(sender As Object, e As EventArgs) _
                            Handles nextTip.Click

        chkChgs()
        If udtCif.atualTip = udtCif.totTips Then Exit Sub
        udtCif.atualTip += 1
        getTip()
    End Sub

    Private Sub lastTip_Click(sender As Object, e As EventArgs) _
                            Handles lastTip.Click

        chkChgs()
        If udtCif.atualTip = udtCif.totTips Then Exit Sub
        udtCif.atualTip = udtCif.totTips
        getTip()
    End Sub

    '----------- Adição de Tipo ------------
    Private Sub newTip_Click(sender As Object, e As EventArgs) _
                                            Handles newTip.Click

        If stopCmd Then Exit Sub

        stopCmd = True
        ' stopCmd covers only the save, so the new-record setup below runs with it cleared.
        chkChgs()
        stopCmd = False

        ' Without a license from login, new records stop once the store holds 10 titles in all.
        ' Both sides of And are evaluated.
        If udtLic.ylicenca_FromLogin = False And udtCif.totTits >= 10 Then
            msgBox10Maximo()
        Else
            newTipClik()
        End If
    End Sub

    '----------- Adição do Título ------------
    Private Sub newTit_Click(sender As Object, e As EventArgs) Handles _
                            newTit.Click

        If stopCmd Then Exit Sub

        stopCmd = True

        chkChgs()
        stopCmd = False

        If udtLic.ylicenca_FromLogin = False And udtCif.totTits >= 10 Then
            msgBox10Maximo()
        Else
            newTitClik()
        End If
    End Sub

    '           === AbrirArquivos

    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) _
                            Handles OpenToolStripButton.Click

        ' index_filter is filled in by the open dialog and used to choose how the file is
        ' previewed.
        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        openFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub

    '----------- printar Rtf
    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) _
                                Handles PrintToolStripButton.Click

        dialogPrint(rtfDoc)
    End Sub

    '----------- printPreview Rtf
    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As _
        EventArgs) Handles PrintPreviewToolStripButton.Click

        pageSetup(rtfDoc)
    End Sub

    Private Sub bEditarDocs_Click(sender As Object, e As EventArgs) _
        Handles bEditarDocs.Click

        ' An encrypted record shows only a placeholder, so there is nothing to hand to the
        ' preview.
        If Not yesDocVisivel Then Exit Sub

        ' The selection goes through the shared cxLogin.rtfTmp box, which mMDIParent.myPrevio then
        ' shows.
        selectionInRtfs(rtfDoc, cxLogin.rtfTmp)
        mMDIParent.myPrevio()
    End Sub

    Private Sub mnuEditSelectAll_Click(sender As Object, e As EventArgs) _
        Handles mnuContextSelAllText.Click, mnuEditSelectAll.Click

        If TextTip.Focused Then
            TextTip.SelectAll()
        ElseIf TextTit.Focused Then
            TextTit.SelectAll()
        ElseIf rtfDoc.Focused Then
            ' As in clearDocs, yStopCBOs is held up while rtfDoc is changed by code.
            yStopCBOs = True
            rtfDoc.SelectAll()
            yStopCBOs = False
        End If
    End Sub

    Private Sub btnCut_Click(sender As Object, e As EventArgs) _
        Handles btnCut.Click, mnuContextCut.Click

        If TextTit.Focused Then

            ' The text boxes are cut only when something is selected. rtfDoc.Cut is called either
            ' way.
            If TextTit.SelectionLength > 0 Then TextTit.Cut()

        ElseIf TextTip.Focused Then

            If TextTip.SelectionLength > 0 Then TextTip.Cut()

        ElseIf rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Cut()
            yStopCBOs = False
        End If
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles _
        btnCopy.Click, mnuContextCopy.Click

        If TextTit.Focused Then

            If TextTit.SelectionLength > 0 Then copyText(TextTit)

        ElseIf TextTip.Focused Then

            If TextTip.SelectionLength > 0 Then copyText(TextTip)

        ElseIf rtfDoc.Focused Then

            ' Document copies go through copyRTF, and field copies through copyText.
            If rtfDoc.SelectionLength > 0 Then copyRTF(rtfDoc)
        End If
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles _
        btnPaste.Click, mnuContextPast.Click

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

    Private Sub bAtualizarRec_Click(sender As Object, e As EventArgs) Handles _
            bAtualizarRec.Click

        If stopCmd Then Exit Sub

        stopCmd = True

        ' Saves pending edits on demand, through the same path used before navigation.
        chkChgs()
        stopCmd = False
    End Sub

    Private Sub bSchSubstituir_Click(sender As Object, e As EventArgs) Handles _
            bSchSubstituir.Click

        myGroupBox.Visible = Not myGroupBox.Visible
    End Sub


    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles _
        btnUndo.Click, mnuContextUndo.Click

        If rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Undo()
            yStopCBOs = False
        End If
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles _
        btnRedo.Click, mnuContextRedo.Click

        If rtfDoc.Focused Then
            yStopCBOs = True
            rtfDoc.Redo()
            yStopCBOs = False
        End If
    End Sub

    '----------------------------------------------------
    Private Sub corTexto_Click(sender As Object, e As EventArgs) Handles _
        corTexto.Click
        Try
            ' GetColor starts from the current selection color. Any exception, for example from
            ' the picker, is ignored.
            rtfDoc.SelectionColor2 = GetColor(rtfDoc.SelectionColor)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub corDestaque_Click(sender As Object, e As EventArgs) Handles _
        corDestaque.Click
        Try
            rtfDoc.SelectionBackColor2 = GetColor(rtfDoc.SelectionBackColor)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub estiloTacaPonto_Click(sender As Object, e As EventArgs) _
                                Handles estiloTacaPonto.Click

        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Private Sub estiloOnda_Click(sender As Object, e As EventArgs) _
            Handles estiloOnda.Click

        rtfDoc.SelectionUnderlineStyle = caSharp.ExtendedRichTextBox.UnderlineStyle.Wave
    End Sub

    Private Sub cxCorTexto_Click(sender As Object, e As EventArgs) Handles _
        cxCorTexto.Click
        Try
            My.Settings.rtfCif_ForeColor = GetColor(rtfDoc.SelectionColor)
            ' Assigning Black first means the next assignment is a real change, even if the chosen
            ' color equals the current one.
            rtfDoc.ForeColor = Color.Black
            rtfDoc.ForeColor = My.Settings.rtfCif_ForeColor
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cxCorFundo_Click(sender As Object, e As EventArgs) Handles _
            cxCorFundo.Click
        Try
            ' The chosen colors are stored in settings, and clearDocs applies them to each new
            ' document.
            My.Settings.rtfCif_BackColor = GetColor(rtfDoc.BackColor)
            rtfDoc.BackColor = My.Settings.rtfCif_BackColor

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles _
            btnBold.Click
        Try
            ' The toggle follows the style of the current selection. The style is read, one
            ' attribute is flipped and it is written back, so the other attributes stay as they
            ' were.
            If rtfDoc.SelectionCharStyle.Bold Then
                ' The button state is set to match the new style, not the old one.
                btnBold.Checked = False
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Bold = False
                rtfDoc.SelectionCharStyle = style
            Else
                btnBold.Checked = True
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Bold = True
                rtfDoc.SelectionCharStyle = style
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnUnderline_Click(sender As Object, e As EventArgs) _
        Handles btnUnderline.Click

        Try
            If rtfDoc.SelectionCharStyle.Underline Then

                btnUnderline.Checked = False
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Underline = False
                rtfDoc.SelectionCharStyle = style
            Else
                btnUnderline.Checked = True
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Underline = True
                rtfDoc.SelectionCharStyle = style
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles _
        btnItalic.Click

        Try
            If rtfDoc.SelectionCharStyle.Italic Then
                btnItalic.Checked = False
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Italic = False
                rtfDoc.SelectionCharStyle = style

            Else
                btnItalic.Checked = True
                Dim style As caSharp.ExtendedRichTextBox.CharStyle = rtfDoc.SelectionCharStyle
                style.Italic = True
                rtfDoc.SelectionCharStyle = style
            End If

        Catch
        End Try
    End Sub
End Class
