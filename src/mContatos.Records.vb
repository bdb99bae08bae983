' Drives a contacts form: it shows one record at a time, along with the record's type (a "tip")
' and its position. It saves edits, adds types and records, searches, sorts and compacts. All of
' this works through doFic, using the handles and counters kept in udtFic. Four kinds of shared
' flag coordinate the steps. stopCmd blocks re-entrant commands. yStopCBOs holds back combo-list
' refreshes. ynAddTip, ynAddTit and ynTextChg mark pending work, which chkChgs turns into an add
' or an update. chkChgs runs before anything that moves away from the current record, such as
' closing, searching, sorting, defragmenting or opening another folder, so that unsaved edits are
' written first.
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.Compatibility
Imports GreatMark

Partial Public Class mContatos
    Inherits Form

    ''' <summary>
    ''' Fills the toolbar's whole area with a vertical gradient, light grey at the top fading to
    ''' white at the bottom, each time the toolbar repaints.
    ''' </summary>
    Private Sub ToolStrip_Paint(sender As Object, e As PaintEventArgs) Handles ToolStrip.Paint
        ' The Paint event occurs every time the toolbar is repainted
        ' The toolbar is repainted when mouse passes over its
        Dim g As Graphics = e.Graphics
        ' Set the background rectangle area the same dimensiones as the toolbar
        Dim r As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)

        ' Vertical light grey to white gradient in background
        Dim b As New LinearGradientBrush(r, Color.LightGray, Color.White, LinearGradientMode.Vertical)
        ' Paint the background
        g.FillRectangle(b, r)
        ' The brush is created on every paint, so it is disposed right away rather than left to
        ' pile up GDI+ handles until garbage collection.
        b.Dispose()
    End Sub

    Private Sub mFichas_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While the form is minimised, Location and Size describe the minimised window, so
        ' RestoreBounds is used instead; otherwise the next load would reopen the form off-screen
        ' or collapsed.
        My.Settings.locFics = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeFics = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
        ynLoadFichas = False
        ' yStopCBOs is raised before chkChgs so that addTip, addTit and atualizar return before
        ' refreshing the combo lists of a form that is closing.
        yStopCBOs = True
        chkChgs()
        ' The document is emptied only after chkChgs has had the chance to save it.
        rtfDoc.Rtf = Nothing
        My.Forms.mMDIParent.txtModulo.Text = "Fecho Contatos"
        formularioClose = "FechoModulo"
        My.Forms.mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Restores the position and size saved on close, then sets combo defaults before loading the
    ''' first type.
    ''' </summary>
    Private Sub mFichas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locFics
        Me.Size = My.Settings.sizeFics
        WordWrapTrue.Checked = True
        Call fontNameList(cboFontName)
        cboFontName.SelectedIndex = 0
        cboFontSize.SelectedIndex = 5
        ' Index 1 makes the record name (TextTit) the default search target, matching the Case 1
        ' branch in searchAny.
        cboSch.SelectedIndex = 1
        Call iniLoadFic()
    End Sub

    ''' <summary>
    ''' Used both on load and after switching folders, this always starts from type 1 and, through
    ''' getTip, shows that type's first record.
    ''' </summary>
    Private Sub iniLoadFic()
        udtFic.atualTip = 1 ' start in tip one
        Call getTip()
        ' getTit ends by clearing yStopCBOs, so it is raised again here while the combo lists are
        ' rebuilt.
        yStopCBOs = True
        Call cboFirstListTips()
        Call cboFirstListTits()
        txtPath.Text = "Pasta: " & udtFic.path
        rtfDoc.BackColor = My.Settings.rtfFic_BackColor
    End Sub


    ' ******************************************************************

    Private Sub mContatos_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        My.Forms.mMDIParent.txtModulo.Text = "Módulo Contatos"
        My.Forms.mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mContatos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        My.Forms.mMDIParent.txtModulo.Text = "Módulo Contatos"
        My.Forms.mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Called after a record is shown or added, so the parent window displays that record's date.
    ''' </summary>
    Private Sub myModulo()
        My.Forms.mMDIParent.dataRec.Text = myDataRecFic  ' set date of past or present document
        My.Forms.mMDIParent.txtModulo.Text = "Módulo Contatos"
        Call testes()
    End Sub


    ''' <summary>
    ''' Builds a labelled plain-text header from the current fields. Blank lines follow the date,
    ''' site and address to separate the header into blocks. The header and the record's rich text
    ''' then go to the preview form. stopCmd keeps a second click from interleaving with the first.
    ''' </summary>
    Private Sub bEditarDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEditarDocs.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        gsFindText = "Tipo Contato: " & TextTip.Text
        gsFindText &= vbCrLf & "Nome: " & TextTit.Text
        gsFindText &= vbCrLf & "Data do registro: " & My.Forms.mMDIParent.dataRec.Text & vbCrLf
        gsFindText &= vbCrLf & "Profissão: " & cxProfissao.Text
        gsFindText &= vbCrLf & "Empresa: " & cxCompanyName.Text
        gsFindText &= vbCrLf & "Nascimento: " & cxDataNasce.Text
        gsFindText &= vbCrLf & "e-Mail: " & cxMail.Text
        gsFindText &= vbCrLf & "Site: " & cxSite.Text & vbCrLf
        gsFindText &= vbCrLf & "País: " & cxCountry.Text
        gsFindText &= vbCrLf & "Estado/Província: " & cxStateProvince.Text
        gsFindText &= vbCrLf & "Cidade: " & cxCity.Text
        gsFindText &= vbCrLf & "Código Postal: " & cxPostalCode.Text
        gsFindText &= vbCrLf & "Móvel: " & listaCodigoPais.Text & " " & cxTeleMovel.Text
        gsFindText &= vbCrLf & "Endereço (local aonde se encontra): " & cxAddress.Text & vbCrLf
        gsFindText &= vbCrLf & "Observações:" & vbCrLf
        ' The target is cleared first so that the preview never keeps text from a previous call.
        My.Forms.cxLogin.rtfTmp.Rtf = Nothing
        rtfExtRich.Text = gsFindText
        ' The header goes through rtfExtRich so that it carries the font applied there before it
        ' becomes RTF.
        putFontInExtRich()
        ' Setting SelectedRtf inserts at the caret, and the caret ends up after the inserted text,
        ' so the next line's document lands after the header.
        My.Forms.cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        My.Forms.cxLogin.rtfTmp.SelectedRtf = rtfDoc.Rtf
        My.Forms.mMDIParent.myPrevio()
        stopCmd = False
    End Sub


    ' ********************************************************

    Private Sub getTip()
        ' getTip does nothing while stopCmd is set, which is why chkChgs clears and restores
        ' stopCmd around its own call.
        If stopCmd Then Exit Sub
        TextTip.Text = doFic.strNomeTip(udtFic.hdlTip, udtFic.atualTip, udtFic.firstTit,
                                        udtFic.lastTit, udtFic.totalTitsInTip)
        Call getLabelsTip()
        ' When yTitFromCBO is set, the caller has already chosen the record to show; otherwise the
        ' type's first record (udtFic.firstTit) is shown.
        If yTitFromCBO = False Then ' then on first search, when accessing by cursor arrow, 
            udtFic.atualTit = udtFic.firstTit ' display the first title record
            Call getTit()
        End If
    End Sub

    ''' <summary>
    ''' Loads record udtFic.atualTit into every field. It then refreshes the picture and labels and
    ''' clears the edit flags. yStopCBOs stays raised throughout so that no combo refresh runs
    ''' mid-load.
    ''' </summary>
    Private Sub getTit()
        If stopCmd Then Exit Sub
        stopCmd = True
        yStopCBOs = True
        TextTit.Text = doFic.strNomeTit(udtFic.lenRtf, udtFic.hdlTit, udtFic.hdlRtf, udtFic.atualTit,
                                        udtFic.nextTit, udtFic.backTit, rtfDoc.Rtf,
                                        myDataRecFic, udtFic.numTitInTits, cxProfissao.Text, cxDataNasce.Text,
                                        cxMail.Text, cxSite.Text, cxCompanyName.Text, cxAddress.Text, cxCity.Text,
                                        cxStateProvince.Text, cxPostalCode.Text, cxCountry.Text, cxTeleMovel.Text,
                                        udtFic.codigoPais, udtFic.numPic, stopCmd)
        ' codigoPais is stored as an index into listaCodigoPais, since atualizar, addTip and
        ' addTit all save SelectedIndex, so it is restored the same way.
        listaCodigoPais.SelectedIndex = udtFic.codigoPais
        ' recNumber shows the record's position among all records, while numTitInTits (see
        ' getLabelsTit) shows its position within the current type.
        recNumber.Text = udtFic.atualTit ' num of Title within total titles in file
        Call getOnePic()
        Call getLabelsTit()
        ' Filling the fields fires the TextChanged handlers, which set ynTextChg; clearing the
        ' flags here keeps a plain load from being saved as an edit.
        Call putAllFlagsFalse()
        Call myModulo()
        yStopCBOs = False
    End Sub

    Private Sub getOnePic()
        ' The picture's file name is the folder path followed directly by numPic and ".jpg", so
        ' the path must end with a separator. For example, with numPic 7 it loads 7.jpg from that
        ' folder. LoadAsync returns before the image appears.
        picFic.LoadAsync(udtFic.path & udtFic.numPic & ".jpg")
    End Sub


    ''' <summary>
    ''' Writes the current fields back over the existing record. The country index is captured first
    ''' because doFic receives it from udtFic rather than from the list.
    ''' </summary>
    Private Sub atualizar()
        udtFic.codigoPais = listaCodigoPais.SelectedIndex
        Call doFic.upDateRecord(TextTip.Text, TextTit.Text, udtFic.hdlTip, udtFic.hdlTit, udtFic.hdlRtf,
             udtFic.atualTip, udtFic.atualTit, rtfDoc.Rtf, udtFic.lenRtf, cxProfissao.Text, cxDataNasce.Text,
             cxMail.Text, cxSite.Text, cxCompanyName.Text, cxAddress.Text, cxCity.Text, cxStateProvince.Text, cxPostalCode.Text,
             cxCountry.Text, cxTeleMovel.Text, udtFic.codigoPais, stopCmd)
        ' When chkChgs runs during close or a load, yStopCBOs is raised and the combo lists are
        ' left untouched.
        If yStopCBOs Then Exit Sub
        Call cboRefreshTips()
        Call cboRefreshTits()
    End Sub

    ' Add new record **********************************

    Private Sub addTip()
        udtFic.codigoPais = listaCodigoPais.SelectedIndex
        ' The return value becomes udtFic.lenRtf for the newly added type and record.
        udtFic.lenRtf = doFic.addNewTipLenDoc(TextTip.Text, TextTit.Text, udtFic.hdlTip, udtFic.hdlTit, udtFic.hdlRtf, udtFic.firstTit, udtFic.lastTit, udtFic.nextTit, udtFic.backTit, udtFic.totTips,
                                              udtFic.totTits, udtFic.atualTip, udtFic.atualTit, rtfDoc.Rtf, myDataRecFic, cxProfissao.Text, cxDataNasce.Text, cxMail.Text, cxSite.Text,
                                              cxCompanyName.Text, cxAddress.Text, cxCity.Text, cxStateProvince.Text, cxPostalCode.Text, cxCountry.Text, cxTeleMovel.Text,
                                              udtFic.codigoPais, udtFic.numPic, stopCmd)
        If yStopCBOs Then Exit Sub
        Call myModulo()
        Call My.Forms.mMDIParent.my_Estatisticas()
        ' A new type changes the type list itself, so both lists are rebuilt from the start rather
        ' than refreshed.
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    Private Sub addTit()
        udtFic.codigoPais = listaCodigoPais.SelectedIndex
        udtFic.lenRtf = doFic.addNewTitLenDoc(TextTip.Text, TextTit.Text, udtFic.hdlTip, udtFic.hdlTit, udtFic.hdlRtf, udtFic.lastTit, udtFic.nextTit, udtFic.backTit, udtFic.totTits,
                                              udtFic.atualTip, udtFic.atualTit, rtfDoc.Rtf, cxProfissao.Text, myDataRecFic, udtFic.numTitInTits,
                                              cxDataNasce.Text, cxMail.Text, cxSite.Text, cxCompanyName.Text, cxAddress.Text, cxCity.Text, cxStateProvince.Text, cxPostalCode.Text,
                                              cxCountry.Text, cxTeleMovel.Text, udtFic.codigoPais, udtFic.numPic, udtFic.totalTitsInTip, stopCmd)
        If yStopCBOs Then Exit Sub
        Call myModulo()
        Call My.Forms.mMDIParent.my_Estatisticas()
        ' A new record changes a type's count, so the type list is refreshed and the record list
        ' rebuilt.
        Call cboRefreshTips()
        Call cboFirstListTits()
    End Sub

    ' ******************************************************************
    ' ******************************************************************

    Private Sub getLabelsTip()
        numTip.Text = udtFic.atualTip
        ' The labels read as "n de total"; for example, type 3 of 12 shows "3" and "de 12".
        totTips.Text = "de " & udtFic.totTips
    End Sub

    Private Sub getLabelsTit()
        numTitInTits.Text = udtFic.numTitInTits
        totTits.Text = "de " & udtFic.totalTitsInTip
    End Sub

    ' Funciones de pesquisa do texto através de uma expressão pequena ********************

    Private Sub searchAny()
        ' Searches for the text in txProcurar within the field selected in cboSch. If it finds a
        ' match, it shows the matching record, switches to the tab holding that field, and selects
        ' the match there.
        If stopCmd Then Exit Sub
        stopCmd = True
        ' An empty search box skips everything down to the flag resets at the end.
        If txProcurar.Text = Nothing Then
        Else
            addCobs(txProcurar, udt.strSearch)
            indexSch = cboSch.SelectedIndex
            ' Pending edits are saved before the search moves to another record.
            Call chkChgs()
            ' With fewer than three records in total, no search is run.
            If Not udtFic.totTits < 3 Then
                Call startTimeSearching()
                yStopCBOs = True
                Cursor.Current = Cursors.WaitCursor
                posFind = doFic.searchFirstPos(udt.strSearch, yForward, udtFic.atualTip, udtFic.atualTit, udtFic.hdlTip, udtFic.hdlTit,
                                               udtFic.hdlRtf, udtFic.totTips, udtFic.totTits, udtFic.firstTit, udtFic.lastTit, udtFic.nextTit,
                                               udtFic.backTit, TextTip.Text, TextTit.Text, rtfDoc.Rtf, udtFic.totalTitsInTip, udtFic.lenRtf, indexSch, cxProfissao.Text, My.Forms.mMDIParent.dataRec.Text, udtFic.numTitInTits,
                                               cxDataNasce.Text, cxMail.Text, cxSite.Text, cxCompanyName.Text, cxAddress.Text, cxCity.Text, cxStateProvince.Text,
                                               cxPostalCode.Text, cxCountry.Text, cxTeleMovel.Text, udtFic.codigoPais, udtFic.numPic, recNumber.Text, stopCmd)
                Cursor.Current = Cursors.Default
                ' A negative position means no match; the labels and fields are left as doFic
                ' returned them.
                If posFind < 0 Then
                Else
                    listaCodigoPais.SelectedIndex = udtFic.codigoPais
                    myDataRecFic = My.Forms.mMDIParent.dataRec.Text
                    Call getOnePic()
                    Try
                        If posFind >= 0 Then  ' se for TRUE, pode passar
                            ' Index 2 (the rich text) lives on tab 1, and indexes 5 to 12 (the
                            ' contact fields) on tab 0, so the tab is switched before the field is
                            ' focused.
                            Select Case indexSch
                                Case 2  ' if search success in texto A, index_sch=2
                                    If TabControl1.SelectedIndex = 0 Then TabControl1.SelectedIndex = 1
                                Case 5 To 12
                                    If TabControl1.SelectedIndex = 1 Then TabControl1.SelectedIndex = 0
                            End Select
                            ' Para posicionar o cursor no texto que foi encontrado:
                            Select Case indexSch
                                Case 0  ' TextTip
                                    ' The -1 converts posFind, which is 1-based for these fields,
                                    ' to the 0-based start that Select expects. For example, a
                                    ' match at 5 for "ana" in "Mariana" selects Select(4, 3).
                                    TextTip.Select(posFind - 1, udt.strSearch.Length)
                                    TextTip.Focus()
                                Case 1  ' TextTit
                                    TextTit.Select(posFind - 1, udt.strSearch.Length)
                                    TextTit.Focus()
                                Case 2 ' texto A
                                    ' For the rich text, the position is found again within the
                                    ' control's own text, starting at 0, so the first occurrence
                                    ' is selected.
                                    posFind = rtfDoc.Find(udt.strSearch, 0, RichTextBoxFinds.NoHighlight)
                                    rtfDoc.Select(posFind, udt.strSearch.Length)
                                    rtfDoc.Focus()
                                Case 3 ' data_record
                                    My.Forms.mMDIParent.dataRec.Select(posFind - 1, udt.strSearch.Length)
                                    My.Forms.mMDIParent.dataRec.Focus()
                                Case 4 ' recNumber
                                    recNumber.Select(posFind - 1, udt.strSearch.Length)
                                    recNumber.Focus()
                                Case 5 ' Data de nascimento
                                    cxDataNasce.Select(posFind - 1, udt.strSearch.Length)
                                    cxDataNasce.Focus()
                                Case 6 ' Profissao
                                    cxProfissao.Select(posFind - 1, udt.strSearch.Length)
                                    cxProfissao.Focus()
                                Case 7 ' Empresa
                                    cxCompanyName.Select(posFind - 1, udt.strSearch.Length)
                                    cxCompanyName.Focus()
                                Case 8  ' Morada/Endereço (aonde o contato está atualmente)
                                    cxAddress.Select(posFind - 1, udt.strSearch.Length)
                                    cxAddress.Focus()
                                Case 9  ' Cidade
                                    cxCity.Select(posFind - 1, udt.strSearch.Length)
                                    cxCity.Focus()
                                Case 10 ' Estado/Província
                                    cxStateProvince.Select(posFind - 1, udt.strSearch.Length)
                                    cxStateProvince.Focus()
                                Case 11 ' País
                                    cxCountry.Select(posFind - 1, udt.strSearch.Length)
                                    cxCountry.Focus()
                                Case 12 ' Móvel
                                    cxTeleMovel.Select(posFind - 1, udt.strSearch.Length)
                                    cxTeleMovel.Focus()
                            End Select
                        End If
                    Catch ex As Exception
                    End Try
                    Call getLabelsTip()
                    Call getLabelsTit()
                End If
                ' Reports the result and elapsed time, timed from startTimeSearching.
                Call timeSearching(posFind, totTime)
            End If
            Call putAllFlagsFalse()
        End If
        stopCmd = False
        ' yStopCBOs is reset whether or not a search ran or found anything; the flags only when
        ' one ran, so an empty search box leaves pending edits pending.
        yStopCBOs = False
    End Sub

    ' Funções que ordenam as tips e tits *************************************

    Private Sub sortTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sortTips.Click
        ' Saves pending edits, then reorders the types through doFic before showing the type again
        ' and rebuilding both lists.
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doFic.sortTips(udtFic.hdlTip, udtFic.totTips, stopCmd)
        getTip()
        Cursor.Current = Cursors.Default
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    ''' <summary>
    ''' Works like sortTips_Click, but reorders only the records of the current type, starting from
    ''' udtFic.firstTit.
    ''' </summary>
    Private Sub sortTits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sortTits.Click
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doFic.sortTits(udtFic.hdlTit, udtFic.totalTitsInTip, udtFic.firstTit, stopCmd)
        getTit()
        Cursor.Current = Cursors.Default
        Call cboFirstListTips()
        Call cboFirstListTits()
    End Sub

    ' Função que desfragmenta os documentos da BD *******************************

    Private Sub Desfragmentar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Desfragmentar.Click
        ' Saves pending edits, then has doFic compact the database files in udtFic.path before
        ' redisplaying the current type.
        If stopCmd Then Exit Sub
        stopCmd = True
        Call chkChgs()
        Cursor.Current = Cursors.WaitCursor
        doFic.totalTipsDefrag(udtFic.path, udtFic.hdlTip, udtFic.hdlTit, udtFic.hdlRtf, udtFic.totTips, udtFic.totTits, stopCmd)
        Cursor.Current = Cursors.Default
        getTip()
        stopCmd = False
    End Sub

    ' *****************************************************************************


    Private Sub chkChgs()
        ' Nothing is written unless an edit was flagged; an add flag on its own is not enough.
        If ynTextChg = False Then Exit Sub
        ' When the rich-text file would grow past its size limit, the edit is not saved and the
        ' form returns to type 1.
        udt.yn = ynFileLenMax(udtFic.path & "bdFicRtfs", rtfDoc)
        If udt.yn Then
            msgBox_Max2Gb()
            udtFic.atualTip = 1
            ' getTip refuses to run while stopCmd is set, so the flag is cleared for the call and
            ' then restored for callers such as searchAny that still hold it.
            Dim wasStopped As Boolean = stopCmd
            stopCmd = False
            Call getTip()
            stopCmd = wasStopped
            Exit Sub
        End If
        ' An add flag takes priority: a new type, then a new record, and only then an in-place
        ' update of the current record.
        If ynAddTip Then
            Call addTip()
        ElseIf ynAddTit Then
            Call addTit()
        ElseIf ynTextChg Then
            Call atualizar()
        End If
        Call putAllFlagsFalse()
    End Sub


    Private Sub putAllFlagsFalse()
        ynAddTip = False
        ynAddTit = False
        ynTextChg = False
    End Sub


    ' **********************************************************************************

    Private Sub newTipClik()
        ' Prepares an empty record under a new type. Nothing is written until chkChgs sees the
        ' flags. With 12 types and 40 records in total, for example, the labels show type 13 of
        ' 13, record 1 of 1, and record number 41.
        ynAddTip = True
        My.Forms.mMDIParent.dataRec.Text = Date.Now
        myDataRecFic = My.Forms.mMDIParent.dataRec.Text
        Call clearDocs()
        TextTip.Text = Nothing
        numTip.Text = udtFic.totTips + 1
        totTips.Text = "de " & udtFic.totTips + 1
        numTitInTits.Text = 1
        totTits.Text = "de 1"
        udtFic.totalTitsInTip = 1
        TextTip.Focus()
        recNumber.Text = udtFic.totTits + 1
    End Sub

    ''' <summary>
    ''' Prepares an empty record inside the current type. With 4 records in the type, the labels
    ''' show 5 de 5; recNumber again previews the next position among all records.
    ''' </summary>
    Private Sub newTitClik()
        ynAddTit = True
        Call clearDocs()
        My.Forms.mMDIParent.dataRec.Text = Date.Now
        myDataRecFic = My.Forms.mMDIParent.dataRec.Text
        numTitInTits.Text = udtFic.totalTitsInTip + 1
        totTits.Text = "de " & udtFic.totalTitsInTip + 1
        TextTit.Focus()
        recNumber.Text = udtFic.totTits + 1
    End Sub

    Private Sub clear_Txts()
        picFic.Image = Nothing
        cxProfissao.Text = Nothing
        cxDataNasce.Text = Nothing
        cxMail.Text = Nothing
        cxSite.Text = Nothing
        cxCompanyName.Text = Nothing
        cxAddress.Text = Nothing
        cxCity.Text = Nothing
        cxStateProvince.Text = Nothing
        cxPostalCode.Text = Nothing
        cxCountry.Text = Nothing
        cxTeleMovel.Text = Nothing
    End Sub

    ''' <summary>
    ''' yStopCBOs is raised while the fields are emptied so that the TextChanged side effects
    ''' trigger no combo refresh. It is lowered again at the end.
    ''' </summary>
    Private Sub clearDocs()
        yStopCBOs = True
        TextTit.Text = Nothing
        rtfDoc.Rtf = Nothing
        rtfDoc.Select(0, 0)
        rulerDoc.LeftIndent = 0
        rulerDoc.LeftHangingIndent = 0
        rulerDoc.RightIndent = 0
        rtfDoc.SelectionIndent = 0
        rtfDoc.SelectionRightIndent = 0
        rtfDoc.SelectionHangingIndent = 0
        ' Tab stops are cleared both on the ruler and in the document so that the two stay in
        ' step.
        rulerDoc.SetTabPositionsInPixels(Nothing)
        rtfDoc.SelectionTabs = Nothing
        ' Colours come back from the saved settings, since a loaded record may have changed them.
        rtfDoc.BackColor = My.Settings.rtfFic_BackColor
        rtfDoc.ForeColor = My.Settings.rtfFic_ForeColor
        Call clear_Txts()
        yStopCBOs = False
    End Sub

    ' Function that delete or obliterate title text, goes back to enter, and check prior to delete********************************************************
    Private Sub delTit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delTit.Click
        ' Any answer other than No clears the fields. Nothing is written here; the cleared fields
        ' reach the file only through a later chkChgs save.
        If Not msgBox_DelTexto() = vbNo Then
            Call clearDocs()
        End If
    End Sub

    ' Function that delete or obliterates tip text, goes back to enter, and check prior to delete****************************************************************
    Private Sub delTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delTip.Click
        ' Works like delTit_Click, but also empties the type name.
        If Not msgBox_DelTexto() = vbNo Then
            Call clearDocs()
            TextTip.Text = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Marks the record as edited; getTit clears this flag after loading, so only user changes
    ''' remain flagged.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfDoc.TextChanged
        ynTextChg = True
    End Sub

    ''' <summary>
    ''' One handler covers the name, the type and every contact field, so a change to any of them
    ''' flags the record for chkChgs.
    ''' </summary>
    Private Sub TextTit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTit.TextChanged,
    cxDataNasce.TextChanged, cxProfissao.TextChanged, cxMail.TextChanged, cxSite.TextChanged, cxTeleMovel.TextChanged,
    cxAddress.TextChanged, cxCity.TextChanged, cxStateProvince.TextChanged, cxPostalCode.TextChanged, cxCountry.TextChanged,
    cxCompanyName.TextChanged, TextTip.TextChanged
        ynTextChg = True
    End Sub


    ' FUNCOES QUE LEEM FICHEIROS EXTERIOR AO FICHEIRO DA BASE DE DADOS

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        ' The chosen file and the dialog's filter index are passed together to the preview.
        pathDoFile = strFileNameOpenDlg4Types(index_filter)
        openFilterIndexInPrevio(index_filter, pathDoFile)
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        dialogPrint(rtfDoc)
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        ' This button opens page setup for the document, not a print preview.
        pageSetup(rtfDoc)
    End Sub

    ' Chooses differente db of contatos(pastas) from file browser

    Private Sub abrirDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abrirDataBase.Click
        ' Pending edits are saved before the folder can change.
        Call chkChgs()
        ' gsFindText holds the chosen folder here; an empty result (for example, a cancelled
        ' dialog) keeps the current database open.
        gsFindText = pathPasta(udtFic.path)
        If gsFindText = Nothing Then
        Else
            ' The current files are closed before udtFic.path is replaced, then the new folder is
            ' saved in settings and loaded from type 1.
            Call closeFic()
            udtFic.path = gsFindText
            My.Settings.locOutraPastaFic = udtFic.path
            My.Forms.cxLogin.load_Fichas()
            Call iniLoadFic()
        End If
    End Sub

End Class
