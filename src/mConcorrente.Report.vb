' Builds a printable report of one competitor record inside cxLogin.rtfTmp and then calls
' mMDIParent.myPrevio. Every piece of text follows the same route: it is written as plain text
' into rtfExtRich, formatted by putFontInExtRich or, for section headings, putFontInExtRichBold,
' and then inserted into rtfTmp through SelectedRtf. The fixed fields of each section come first,
' followed by captions lbl1 to lbl48, each paired with the rich text box of the same number (Rtf1
' to Rtf48), and finally rtfDoc. The shared flag stopCmd stops a second click from starting
' another build while one is running.
Partial Public Class mConcorrente
    Inherits Form

    ''' <summary>
    ''' Output order is fixed by the order of the statements, because every SelectedRtf assignment
    ''' inserts at rtfTmp's current selection. Moving a block changes where it appears in the
    ''' report.
    ''' </summary>
    Private Sub bEditarDocs_Click(sender As Object, e As EventArgs) Handles bEditarDocs.Click
        ' Re-entry guard. While stopCmd is True, a click returns at once without touching rtfTmp.
        If stopCmd Then Return
        stopCmd = True
        ' Clears rtfTmp before anything is inserted, so each click starts the report over instead
        ' of adding to the previous one.
        cxLogin.rtfTmp.Rtf = Nothing
        'Titulo
        gsFindText = "Tipo Concorrente: " & TextTip.Text
        gsFindText &= vbCrLf & "Nome: " & TextTit.Text
        gsFindText &= vbCrLf & "Data do Registo: " & mMDIParent.dataRec.Text & vbCrLf
        ' The three steps used throughout are: set rtfExtRich.Text, apply a formatting helper, and
        ' insert rtfExtRich.Rtf. The helper has to run after the text is set, since setting Text
        ' replaces whatever formatting rtfExtRich had.
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        'part 0
        rtfExtRich.Text = "Qualificação:"
        ' Headings go through the Bold-named helper, while field lines and captions go through
        ' putFontInExtRich. This is the only thing that tells headings and body text apart in the
        ' report.
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        ' The field lines begin with a space, which indents them under their heading. The value of
        ' each text box is appended as-is, so an empty box leaves just the label.
        gsFindText = " Perfil utilizado em: " & t0DataPerfil.Text
        gsFindText &= vbCrLf & " Subsidiária/Independente: " & t0Subsidia.Text
        gsFindText &= vbCrLf & " Se subsidiária, de quem?: " & t0SubsidiariaDeQuem.Text
        gsFindText &= vbCrLf & " Empresa Pública/Privada: " & t0EmpresaPubPrivada.Text
        gsFindText &= vbCrLf & " eMail: " & t0Mail.Text
        gsFindText &= vbCrLf & " Site/Sítio: " & t0Site.Text
        gsFindText &= vbCrLf & " Telf. Móvel: " & t0Movel.Text
        gsFindText &= vbCrLf & " Telef. Comercial:: " & t0Comercial.Text
        gsFindText &= vbCrLf & " " & lbl1.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        ' Rtf1 is inserted through its own Rtf property, without passing through rtfExtRich or
        ' either helper, so it keeps whatever formatting the user gave it. The same holds for
        ' every RtfN box below.
        cxLogin.rtfTmp.SelectedRtf = Rtf1.Rtf
        'part 1
        rtfExtRich.Text = vbCrLf & "Escala Física - Empresa(s):"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " N.º Empresas: " & t0nbrEmpresas.Text
        gsFindText &= vbCrLf & " N.º Empregados: " & t0nbrServosEscala.Text
        gsFindText &= vbCrLf & " " & lbl2.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf2.Rtf
        ' From the second caption of a section onward, each caption starts with vbCrLf so that it
        ' does not run straight on from the previous RtfN content.
        rtfExtRich.Text = vbCrLf & " " & lbl3.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf3.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl4.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf4.Rtf
        'part 2
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Subsidiárias:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " N.º Subsidiárias: " & t1nbrSubsidiarias.Text
        gsFindText &= vbCrLf & " N.º Empregados: " & t1nbrEmpregaSubsidiarias.Text
        gsFindText &= vbCrLf & " " & lbl5.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf5.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl6.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf6.Rtf
        'part 3
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Desempenho Financeiro:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " Faturação do último ano: " & t2FaturacaoAno.Text
        gsFindText &= vbCrLf & " Lucro do último ano: " & t2LucroAno.Text
        gsFindText &= vbCrLf & " Data em que termina o ano fiscal: " & t2DataFimAnoFiscal.Text
        gsFindText &= vbCrLf & " " & lbl7.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf7.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl8.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf8.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl9.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf9.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl10.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf10.Rtf
        'part 4
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Política de Preços:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        ' From this section on there are no fixed text-box fields, so the section body begins
        ' directly with its first caption and the matching RtfN box.
        gsFindText = " " & lbl11.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf11.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl12.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf12.Rtf
        'part 5
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Pessoal:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl13.Text
        rtfExtRich.Text = gsFindText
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
        'part 6
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Posicionamento:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl16.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf16.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl17.Text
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
        'part 7
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Planos:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl21.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf21.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl22.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf22.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl23.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf23.Rtf
        'part 8
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Desempenho como Fornecedor:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl24.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf24.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl25.Text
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
        rtfExtRich.Text = vbCrLf & " " & lbl30.Text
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
        'part 9
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Prestígio Empresarial:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl34.Text
        rtfExtRich.Text = gsFindText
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
        rtfExtRich.Text = vbCrLf & " " & lbl37.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf37.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl38.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf38.Rtf
        'part 10
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Procura de Dados:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl39.Text
        rtfExtRich.Text = gsFindText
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
        rtfExtRich.Text = vbCrLf & " " & lbl43.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf43.Rtf
        ' A second heading is added within part 10 using the same separator-then-bold pattern. Its
        ' captions continue the numbering from lbl44 and Rtf44, so the numbering in each pair has
        ' to stay in step.
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Luta por Clientes:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl44.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf44.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl45.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf45.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl46.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf46.Rtf
        rtfExtRich.Text = vbCrLf & " " & lbl47.Text
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf47.Rtf
        'part 11
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Post Mortem:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        gsFindText = " " & lbl48.Text
        rtfExtRich.Text = gsFindText
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        cxLogin.rtfTmp.SelectedRtf = Rtf48.Rtf
        'part 12
        rtfExtRich.Text = ""
        putFontInExtRich()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        rtfExtRich.Text = "Notas Finais:"
        putFontInExtRichBold()
        cxLogin.rtfTmp.SelectedRtf = rtfExtRich.Rtf
        ' The closing notes have a heading but no caption, and rtfDoc is inserted directly after
        ' it with its own formatting.
        cxLogin.rtfTmp.SelectedRtf = rtfDoc.Rtf
        ' Runs only after rtfTmp holds the complete report, from the title block down to rtfDoc.
        mMDIParent.myPrevio()
        ' stopCmd is cleared only here, with no Try/Finally around the body. If any earlier step
        ' throws, the flag stays True and later clicks return at the guard.
        stopCmd = False
    End Sub
End Class
