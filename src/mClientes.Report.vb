' Builds one rich-text document describing the client shown on the form, then calls
' mMDIParent.myPrevio. A single click handler walks a fixed run of headed sections. Label and
' value lines are joined in the shared string gsFindText and copied into the scratch box
' rtfExtRich. That text is styled by putFontInExtRich or putFontInExtRichBold, and its Rtf is
' inserted into cxLogin.rtfTmp. Between those blocks, the Rtf of the rich boxes Rtf1 to Rtf42 and
' rtfDoc is inserted as it stands, so their own formatting is kept. The shared flag stopCmd turns
' away a second click while the document is being built.
Imports System.Data.SqlClient
Imports caBasic.eModule

Imports Microsoft.VisualBasic.FileIO

Imports System.IO.Compression
Imports System.Management
Imports System.Drawing.Printing

Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each block is inserted by assigning to rtfTmp.SelectedRtf, which replaces the current
    ''' selection and leaves the caret after the inserted text. Successive assignments therefore
    ''' append in the order written here. Moving a block means moving its whole group of lines: set
    ''' the text, style it, insert it.
    ''' </summary>
    Private Sub bEditarDocs_Click(sender As Object, e As EventArgs) Handles bEditarDocs.Click
        ' Reentrancy guard shared through stopCmd: a click that arrives while a build is running
        ' returns at once, so two runs never interleave their inserts in rtfTmp.
        If stopCmd = True Then Exit Sub
        stopCmd = True
        ' Clearing the target first means the report starts empty and the first SelectedRtf insert
        ' lands at position zero rather than after a previous report.
        cxLogin.rtfTmp.Rtf = Nothing
        ' Builds the header as CRLF-separated lines. For example, with TextTip "Empresa" and
        ' TextTit "A" the text becomes "Tipo Cliente: Empresa", CRLF, "Nome: A", CRLF, then "Data
        ' do Registo: " plus the parent's dataRec text and a final CRLF.
        gsFindText = "Tipo Cliente: " & TextTip.Text
        gsFindText = gsFindText & vbCrLf & "Nome: " & TextTit.Text
        gsFindText = gsFindText & vbCrLf & "Data do Registo: " & mMDIParent.dataRec.Text & vbCrLf
        ' Assigning Text replaces the whole scratch box, so each fragment is styled on its own.
        ' The following putFontInExtRich call must come before Rtf is read, or the fragment goes
        ' in unstyled.
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' Section headings go through putFontInExtRichBold, while body lines go through
        ' putFontInExtRich, so the two kinds are styled apart.
        rtfExtRich.Text = "Da Empresa:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Descrição: " & t0Descricao.Text
        gsFindText = gsFindText & vbCrLf & " Telefone Móvel: " & t0Movel.Text
        gsFindText = gsFindText & vbCrLf & " Telefone Comercial: " & t0Comercial.Text
        gsFindText = gsFindText & vbCrLf & " Cidade: " & t0Cidade.Text
        gsFindText = gsFindText & vbCrLf & " País: " & t0Pais.Text
        gsFindText = gsFindText & vbCrLf & " Morada: " & t0Morada.Text
        gsFindText = gsFindText & vbCrLf & " eMail: " & t0Mail.Text
        gsFindText = gsFindText & vbCrLf & " Site (Sítio): " & t0Site.Text
        ' The last body line is the caption of lbl1, which introduces the free-form content of
        ' Rtf1 inserted just after it.
        gsFindText = gsFindText & vbCrLf & " " & lbl1.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        ' Inserts the rich box's own RTF directly, not through rtfExtRich, so whatever fonts,
        ' colours or layout the user gave it reach the report unchanged.
        cxLogin.rtfTmp.SelectedRtf = Rtf1.Rtf
        ' Each later caption starts with a CRLF so it begins on a new line after the preceding
        ' rich box, whose content may not end with a line break.
        rtfExtRich.Text = vbCrLf & " " & lbl2.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf2.Rtf
        ' A lone CRLF closes each section, leaving a blank line before the next heading.
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' The responsible-person section follows the same pattern: a bold heading, one joined
        ' block of fields, then caption and rich-box pairs lbl3 and Rtf3 through lbl8 and Rtf8.
        rtfExtRich.Text = "Do Responsável:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Nome Responsável: " & t1NomeRespo.Text
        gsFindText = gsFindText & vbCrLf & " Cargo: " & t1Cargo.Text
        gsFindText = gsFindText & vbCrLf & " Telefone: " & t1Telef.Text
        gsFindText = gsFindText & vbCrLf & " Morada: " & t1Mora.Text
        gsFindText = gsFindText & vbCrLf & " Altura: " & t1Altura.Text
        gsFindText = gsFindText & vbCrLf & " Peso: " & t1Peso.Text
        gsFindText = gsFindText & vbCrLf & " Local Nascimento: " & t1LocNasce.Text
        gsFindText = gsFindText & vbCrLf & " eMail: " & t1Mail.Text
        gsFindText = gsFindText & vbCrLf & " Site (Sítio): " & t1Site.Text
        gsFindText = gsFindText & vbCrLf & " Data Nascimento: " & t1DataNasce.Text
        gsFindText = gsFindText & vbCrLf & " Data Formatura: " & t1DataForma.Text
        gsFindText = gsFindText & vbCrLf & " " & lbl3.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf3.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl4.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf4.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl5.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf5.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl6.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf6.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl7.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf7.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl8.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf8.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' The family section pairs the marital-status and spouse fields with lbl9 and Rtf9 and
        ' with lbl10 and Rtf10.
        rtfExtRich.Text = "Família:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Estado Civil: " & t1EstadoCivil.Text
        gsFindText = gsFindText & vbCrLf & " Nome do cônjuge: " & t2NomeMulher.Text
        gsFindText = gsFindText & vbCrLf & " Escolaridade: " & t2NivelMulher.Text
        gsFindText = gsFindText & vbCrLf & " Data Nascimento: " & t2NasceMulher.Text
        gsFindText = gsFindText & vbCrLf & " " & lbl9.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf9.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl10.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf10.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        rtfExtRich.Text = "Experiência Professional:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Mentores:" & t3Mentores.Text
        ' "Empresas Anteriores:" sits on a line of its own inside the same block, so the first
        ' previous company's name and address read as items under it.
        gsFindText = gsFindText & vbCrLf & " Empresas Anteriores:" & vbCrLf & " Nome da Empresa: " & t3EmpresaNome.Text
        gsFindText = gsFindText & vbCrLf & " Morada da Empresa: " & t3EmpresaMorada.Text
        gsFindText = gsFindText & vbCrLf & " " & lbl11.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf11.Rtf
        ' A second company block, built from the t3Last fields, opens with CRLF because the
        ' previous insert ended with the content of Rtf11.
        gsFindText = vbCrLf & " Nome da Empresa: " & t3LastEmpresaNome.Text
        gsFindText = gsFindText & vbCrLf & " Morada da Empresa: " & t3LastEmpresaMorada.Text
        gsFindText = gsFindText & vbCrLf & " " & lbl12.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf12.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl13.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf13.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl14.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf14.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl15.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf15.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl16.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf16.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' This section and the two after it have no plain fields; each starts straight with a
        ' caption and alternates caption and rich box until its closing CRLF.
        rtfExtRich.Text = "Interesses Especiais:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = " " & lbl17.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf17.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl18.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf18.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl19.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf19.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl20.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf20.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl21.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf21.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl22.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf22.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' Lifestyle section: captions lbl23 to lbl29, each followed by its matching rich box Rtf23
        ' to Rtf29.
        rtfExtRich.Text = "Estilo de Vida:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = " " & lbl23.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf23.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl24.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf24.Rtf
        rtfExtRich.Text = vbCrLf & lbl25.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf25.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl26.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf26.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl27.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf27.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl28.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf28.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl29.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf29.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' Client-relationship section: captions lbl30 to lbl36, each followed by its matching rich
        ' box Rtf30 to Rtf36.
        rtfExtRich.Text = "O Cliente e Você:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = " " & lbl30.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf30.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl31.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf31.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl32.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf32.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl33.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf33.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl34.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf34.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl35.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf35.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl36.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf36.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' Company notes section: the activity, capital, area, staff-count and CAE fields come
        ' first, then captions lbl37 to lbl42 each paired with its rich box.
        rtfExtRich.Text = "Notas Adicionais:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Data Atividade: " & t7DataAtividade.Text
        gsFindText = gsFindText & vbCrLf & " Capital Social: " & t7capitalSocial.Text
        gsFindText = gsFindText & vbCrLf & " Área Atividade: " & t7AreaAtividade.Text
        gsFindText = gsFindText & vbCrLf & " Número Empregados: " & t7numEmpregados.Text
        gsFindText = gsFindText & vbCrLf & " CAE: " & t7CAE.Text
        gsFindText = gsFindText & vbCrLf & " " & lbl37.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf37.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl38.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf38.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl39.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf39.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl40.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf40.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl41.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf41.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl42.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf42.Rtf
        rtfExtRich.Text = vbCrLf
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf

        ' The closing section has only a bold heading followed by the whole of rtfDoc, with no
        ' caption and no trailing blank line.
        rtfExtRich.Text = "Notas Finais:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = rtfDoc.Rtf
        ' Called only after every fragment has been inserted, so whatever it does with
        ' cxLogin.rtfTmp sees the finished document.
        mMDIParent.myPrevio()
        ' Clearing the flag re-enables the button's handler for the next click.
        stopCmd = False

    End Sub

End Class
