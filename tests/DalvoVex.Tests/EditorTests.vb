Namespace DalvoVex.Tests

    ''' <summary>
    ''' The rich-text editor (ExtendedRichTextBox, TextRuler, RichTextBoxPrint) as the Prévios window
    ''' (mPrevio) and Ajudas (cxAjudas) use it, in the program started by entrar().
    ''' </summary>
    Public Class EditorTests

        ''' <summary>
        ''' Runs the form's own private handler, as in the Documentos tests.
        ''' </summary>
        Private Shared Sub clicar(ByVal f As Form, ByVal handler As String)
            DocsTests.clicar(f, handler)
        End Sub

        ''' <summary>
        ''' A module's "novo Prévio" (btnNew of Documentos): an empty Prévios window.
        ''' </summary>
        Private Shared Function novoPrevio(ByVal mdi As mMDIParent) As mPrevio
            ' A Documentos window is opened only so its new-Prévio handler can be clicked.
            Dim docs As New mDocs
            docs.MdiParent = mdi
            docs.Show()
            clicar(docs, "btnNew_Click")
            ' The newest child is the Prévio just opened.
            Dim f As mPrevio = mdi.MdiChildren.OfType(Of mPrevio)().Last()
            Assert.Equal("", f.rtfDoc.Text)
            ' Closing Documentos leaves the Prévio open for the test.
            docs.Close()
            Return f
        End Function

        ''' <summary>
        ''' Starts the program, runs the job, then closes its windows and files.
        ''' </summary>
        Private Shared Sub noPrograma(ByVal job As Action(Of mMDIParent))
            ' A new folder and user, logged in as the program does.
            Dim mdi As mMDIParent = entrar()
            Try
                job(mdi)
                ' Children are closed only when the job succeeds; on failure the finally still
                ' hides the window and closes the files.
                For Each f As Form In mdi.MdiChildren
                    f.Close()
                Next
            Finally
                mdi.Hide()
                ' Closes the files entrar opened, as it requires.
                doBas.CloseAll()
            End Try
        End Sub

        ''' <summary>
        ''' The same, with a new Prévio opened as a module does.
        ''' </summary>
        Private Shared Sub comPrevio(ByVal job As Action(Of mMDIParent, mPrevio))
            ' The Prévio is created inside the job, so it always belongs to the program that
            ' noPrograma just started.
            noPrograma(Sub(mdi) job(mdi, novoPrevio(mdi)))
        End Sub

        Private Shared Sub marcar(ByVal f As mPrevio, ByVal palavra As String, ByVal handler As String)
            ' Selects the first occurrence of the word, then clicks; a word not in the text gives
            ' IndexOf -1, which Select rejects.
            f.rtfDoc.Select(f.rtfDoc.Text.IndexOf(palavra), palavra.Length)
            clicar(f, handler)
        End Sub

        Private Shared Function marcado(ByVal f As mPrevio, ByVal botao As String) As Boolean
            ' Reads a toolbar button kept in a private field named by the button's name with a
            ' leading underscore, and reports whether it is checked.
            Return CType(DocsTests.privado(f, "_" & botao), ToolStripButton).Checked
        End Function

        Private Shared Function fonteEm(ByVal r As caSharp.ExtendedRichTextBox, ByVal palavra As String) As Font
            r.Select(r.Text.IndexOf(palavra), palavra.Length)
            Return r.SelectionFont2
        End Function

        <Fact>
        Public Sub NovoPrevio_FormatadoGuardadoEmRtf_ReabreComAFormatacao()
            comPrevio(
                Sub(mdi, f)
                    f.rtfDoc.Text = "forte inclinado sublinhado riscado vermelho serifa • ção" & vbLf & "fim"
                    marcar(f, "forte", "btnBold_Click")
                    marcar(f, "inclinado", "btnItalic_Click")
                    marcar(f, "sublinhado", "btnUnderline_Click")
                    marcar(f, "riscado", "btnStrikeThrough_Click")
                    ' "vermelho" is eight characters long.
                    f.rtfDoc.Select(f.rtfDoc.Text.IndexOf("vermelho"), 8)
                    f.rtfDoc.SelectionColor2 = Color.Red
                    f.rtfDoc.Select(f.rtfDoc.Text.IndexOf("serifa"), 6)
                    f.rtfDoc.SelectionFont2 = New Font("DejaVu Serif", 16)
                    ' A second click on the same selection takes the style off again.
                    marcar(f, "riscado", "btnStrikeThrough_Click")
                    ' Three clicks in all, so riscado ends up struck through, as checked after
                    ' reloading.
                    marcar(f, "riscado", "btnStrikeThrough_Click")

                    ' Only the first paragraph is centred; the last one must stay left-aligned
                    ' after reloading.
                    f.rtfDoc.Select(0, 0)
                    clicar(f, "bAlignCenter_Click")
                    Dim arquivo As String = novaPasta() & "previo.rtf"
                    ' What salvarComprimindo does once the save dialog has answered "Tipo RTF".
                    Dim tmp As caSharp.ExtendedRichTextBox = Global.DalvoVex.My.MyProject.Forms.cxLogin.rtfTmp
                    selectionInRtfs(f.rtfDoc, tmp)
                    tmp.SaveFile(arquivo, RichTextBoxStreamType.RichText)
                    ' Clearing the document with Nothing, which gives empty text, so what is
                    ' checked below can only come from the file.
                    f.rtfDoc.Rtf = Nothing

                    ' The Open button with the RTF filter, the caret in the text: it loads into this Prévio.
                    f.ActiveControl = f.rtfDoc
                    ' Filter index 2 is the RTF filter named above.
                    openFilterIndexInPrevio(2, arquivo)
                    ' Single shows the file loaded into the existing Prévio instead of opening
                    ' another.
                    Dim g As mPrevio = mdi.MdiChildren.OfType(Of mPrevio)().Single()
                    Assert.Equal("forte inclinado sublinhado riscado vermelho serifa • ção" & vbLf & "fim", g.rtfDoc.Text)
                    Assert.Equal(FontStyle.Bold, fonteEm(g.rtfDoc, "forte").Style)
                    Assert.Equal(FontStyle.Italic, fonteEm(g.rtfDoc, "inclinado").Style)
                    Assert.Equal(FontStyle.Underline, fonteEm(g.rtfDoc, "sublinhado").Style)
                    Assert.Equal(FontStyle.Strikeout, fonteEm(g.rtfDoc, "riscado").Style)
                    Assert.Equal(FontStyle.Regular, fonteEm(g.rtfDoc, "serifa").Style)
                    Assert.Equal("DejaVu Serif", fonteEm(g.rtfDoc, "serifa").Name)
                    Assert.Equal(16.0F, fonteEm(g.rtfDoc, "serifa").Size)
                    g.rtfDoc.Select(g.rtfDoc.Text.IndexOf("vermelho"), 8)
                    ' Compared as ARGB values, since Color equality also compares whether the
                    ' colour is a named one.
                    Assert.Equal(Color.Red.ToArgb, g.rtfDoc.SelectionColor2.ToArgb)
                    Assert.Equal(caSharp.ExtendedRichTextBox.RichTextAlign.Center, g.rtfDoc.SelectionAlignment)
                    g.rtfDoc.Select(g.rtfDoc.TextLength, 0)
                    Assert.Equal(caSharp.ExtendedRichTextBox.RichTextAlign.Left, g.rtfDoc.SelectionAlignment)
                End Sub)
        End Sub

        <Fact>
        Public Sub CentrarELista_AparecemEOsBotoesSeguemOCursor()
            comPrevio(
                Sub(mdi, f)
                    ' Offsets: "titulo" 0 to 5, "um" 7 to 8, "dois" 10 to 13, "fim" 15 to 17.
                    f.rtfDoc.Text = "titulo" & vbLf & "um" & vbLf & "dois" & vbLf & "fim"
                    f.rtfDoc.Select(2, 0)
                    clicar(f, "bAlignCenter_Click")
                    ' From 8, five characters reach into "dois", so both the "um" and "dois"
                    ' paragraphs get bullets.
                    f.rtfDoc.Select(8, 5)
                    clicar(f, "btnBulletedList_Click")
                    Assert.Equal("titulo" & vbLf & "•" & vbTab & "um" & vbLf & "•" & vbTab & "dois" & vbLf & "fim", f.rtfDoc.Text)
                    f.rtfDoc.Select(2, 0)
                    ' Cast to the base RichTextBox so its own SelectionAlignment, a
                    ' HorizontalAlignment, is read.
                    Assert.Equal(HorizontalAlignment.Center, CType(f.rtfDoc, RichTextBox).SelectionAlignment)

                    ' The toolbar buttons are expected to reflect the paragraph holding the caret:
                    ' the bullet button in "dois", centre in "titulo".
                    f.rtfDoc.Select(f.rtfDoc.Text.IndexOf("dois"), 0)
                    Assert.True(marcado(f, "btnBulletedList"))
                    Assert.False(marcado(f, "bAlignCenter"))
                    f.rtfDoc.Select(3, 0)
                    Assert.True(marcado(f, "bAlignCenter"))
                    Assert.False(marcado(f, "btnBulletedList"))

                    ' Numbered over the bullets, then off again.
                    f.rtfDoc.Select(f.rtfDoc.Text.IndexOf("um"), 6)
                    clicar(f, "btnNumberedList_Click")
                    Assert.Equal("titulo" & vbLf & "1." & vbTab & "um" & vbLf & "2." & vbTab & "dois" & vbLf & "fim", f.rtfDoc.Text)
                    Assert.True(marcado(f, "btnNumberedList"))
                    clicar(f, "btnNumberedList_Click")
                    Assert.Equal("titulo" & vbLf & "um" & vbLf & "dois" & vbLf & "fim", f.rtfDoc.Text)
                End Sub)
        End Sub

        <Fact>
        Public Sub NegritoEmSelecaoMista_SoMudaOQueFalta_EOsOutrosEstilosFicam()
            ' A bare editor on its own form, shown so the control has a window handle.
            Using r As New caSharp.ExtendedRichTextBox, f As New Form
                f.Controls.Add(r)
                f.Show()
                r.Text = "abc def"
                r.Select(0, 3)
                r.SelectionFont2 = New Font("DejaVu Sans", 12)
                ' abc becomes 12-point italic; def keeps the default font.
                r.SelectionFont = New Font(r.SelectionFont, FontStyle.Italic)
                r.Select(0, 7)
                Dim cs As caSharp.ExtendedRichTextBox.CharStyle = r.SelectionCharStyle
                ' Italic is false because the selection mixes italic and plain text.
                Assert.False(cs.Italic)
                cs.Bold = True
                ' Setting only Bold on the mixed selection must keep abc italic and its size.
                r.SelectionCharStyle = cs
                Assert.Equal(0, r.SelectionStart)
                Assert.Equal(7, r.SelectionLength)
                Assert.Equal(FontStyle.Bold Or FontStyle.Italic, fonteEm(r, "abc").Style)
                Assert.Equal(12.0F, fonteEm(r, "abc").Size)
                Assert.Equal(FontStyle.Bold, fonteEm(r, "def").Style)
                r.Select(0, 7)
                ' After the change the whole selection reads as bold.
                Assert.True(r.SelectionCharStyle.Bold)
                ' Designer values (inch-sized font) and a Nothing document change nothing and do not throw.
                r.SelectionFont2 = New Font("Consolas", 10.0!, FontStyle.Regular, GraphicsUnit.Inch)
                ' The inch-sized font was not applied, so abc keeps its 12 points.
                Assert.Equal(12.0F, fonteEm(r, "abc").Size)
                r.Rtf = Nothing
                Assert.Equal("", r.Text)
            End Using
        End Sub

        <Fact>
        Public Sub Regua_ArrastarOAvanco_MudaOParagrafoEVoltaAoCursor()
            comPrevio(
                Sub(mdi, f)
                    f.rtfDoc.Text = "primeiro" & vbLf & "segundo"
                    f.rtfDoc.Select(2, 0)
                    Dim regua As caSharp.TextRuler = f.rulerDoc
                    ' Calls Control's protected mouse handlers on the ruler by reflection, with
                    ' the left button at x and a fixed y of 2.
                    Dim rato As Action(Of String, Integer) =
                        Sub(nome, x) GetType(Control).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                         .Invoke(regua, {New MouseEventArgs(MouseButtons.Left, 1, x, 2, 0)})
                    ' The left-indent marker's x: the ruler's left margin plus the indent in
                    ' millimetres times dots per millimetre.
                    Dim x0 As Integer = regua.LeftMargin + CInt(regua.LeftIndent * regua.DotsPerMillimeter)
                    rato("OnMouseDown", x0)
                    ' Dragged ten millimetres to the right, then released there.
                    rato("OnMouseMove", x0 + CInt(10 * regua.DotsPerMillimeter))
                    rato("OnMouseUp", x0 + CInt(10 * regua.DotsPerMillimeter))
                    Dim recuo As Integer = f.rtfDoc.SelectionIndent
                    Assert.True(recuo > 0)
                    ' The paragraph indent equals the ruler's new LeftIndent converted to dots.
                    Assert.Equal(CInt(regua.LeftIndent * regua.DotsPerMillimeter), recuo)

                    ' Offset 12 lies in "segundo" (starting at 9), which keeps no indent.
                    f.rtfDoc.Select(12, 0)
                    Assert.Equal(0, f.rtfDoc.SelectionIndent)
                    f.rtfDoc.Select(3, 0)
                    Assert.Equal(recuo, f.rtfDoc.SelectionIndent)
                    ' Returning to the first paragraph moves the ruler's marker back to that
                    ' paragraph's indent in millimetres.
                    Assert.Equal(CInt(recuo / regua.DotsPerMillimeter), regua.LeftIndent)
                End Sub)
        End Sub

        <Fact>
        Public Sub SubstituirTudoEContar_DizQuantas()
            comPrevio(
                Sub(mdi, f)
                    f.rtfDoc.Text = "gato gato cão gato"
                    f.rtfDoc.Select(0, 0)
                    f.cboTxtEncontrar.Text = "gato"
                    f.cboTxtSubstitui.Text = "rato"
                    Dim msgs As List(Of String) = responder(Sub() clicar(f, "substituirTudo_Click"))
                    Assert.Equal("rato rato cão rato", f.rtfDoc.Text)
                    ' All three replaced, and a single message reports the count.
                    Assert.Equal({"3 substituições efectuadas."}, msgs.ToArray)
                    f.cboTxtEncontrar.Text = "cão"
                    f.rtfDoc.Select(0, 0)
                    msgs = responder(Sub() clicar(f, "contarMatch_Click"))
                    Assert.StartsWith("Ocorrência(s): 1", msgs.Single)

                    ' Matches side by side all count, and the count covers the whole text wherever
                    ' the caret is; once a count has run to the end, the next find starts again at
                    ' the first character.
                    f.rtfDoc.Text = "gatogato gato"
                    f.cboTxtEncontrar.Text = "gato"
                    ' The caret sits at 5, past the first match, yet the count still covers the
                    ' whole text.
                    f.rtfDoc.Select(5, 0)
                    Assert.StartsWith("Ocorrência(s): 3", responder(Sub() clicar(f, "contarMatch_Click")).Single)
                    Assert.StartsWith("Ocorrência(s): 3", responder(Sub() clicar(f, "contarMatch_Click")).Single)
                    ' Find next after the count starts again at the first character.
                    clicar(f, "Adiante_Click")
                    Assert.Equal(0, f.rtfDoc.SelectionStart)
                End Sub)
        End Sub

        ''' <summary>
        ''' Prints the document's pages into bitmaps by raising its own events, as a print controller
        ''' does (Mono refuses PrintDocument.Print itself when no printer is installed).
        ''' </summary>
        Private Shared Function paginas(ByVal doc As Printing.PrintDocument) As List(Of Bitmap)
            ' Calls PrintDocument's protected OnBeginPrint and OnPrintPage by reflection, which
            ' raise its BeginPrint and PrintPage events.
            Dim chamar As Action(Of String, EventArgs) =
                Sub(nome, e) GetType(Printing.PrintDocument).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {e})
            Dim lista As New List(Of Bitmap)
            chamar("OnBeginPrint", New Printing.PrintEventArgs)
            Do
                ' Each page is an 850 by 1100 bitmap, with margin bounds 100 pixels in on each
                ' side, giving 650 by 900.
                Dim b As New Bitmap(850, 1100)
                lista.Add(b)
                Using g As Graphics = Graphics.FromImage(b)
                    g.Clear(Color.White)
                    Dim e As New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                    chamar("OnPrintPage", e)
                    ' Stops when the handler says there are no more pages; the cap of ten pages
                    ' stops a document that never ends.
                    If Not e.HasMorePages Then Exit Do
                End Using
            Loop While lista.Count < 10
            Return lista
        End Function

        <Fact>
        Public Sub Imprimir_TextoLongoSaiEmVariasPaginas_ComAsCoresDoTexto()
            Dim rtf As String
            Using r As New caSharp.ExtendedRichTextBox
                ' 150 lines, "linha 1" to "linha 150", enough for three pages.
                r.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "linha " & i))
                r.Select(0, 5)
                ' Only the first word, "linha", is red.
                r.SelectionColor = Color.Red
                rtf = r.Rtf
            End Using
            Dim p As New caSharp.RichTextBoxPrint
            p.Rtf = rtf
            ' The same lasting document prints from the start each time.
            For vez As Integer = 1 To 2
                Dim folhas As List(Of Bitmap) = paginas(p.PrintDocument)
                ' The second pass must also give three pages, showing printing restarts at the
                ' top.
                Assert.Equal(3, folhas.Count)
                Dim vermelhos As Integer = 0
                ' Counts strongly red pixels in a small box at the top left of the margin area,
                ' where the first red word is drawn.
                For y As Integer = 100 To 130
                    For x As Integer = 100 To 160
                        Dim c As Color = folhas(0).GetPixel(x, y)
                        If c.R > 200 AndAlso c.G < 80 Then vermelhos += 1
                    Next
                Next
                Assert.True(vermelhos > 5)
            Next
        End Sub

        <Fact>
        Public Sub AjudaConteudo_MostraOTextoDeAjuda_QueSePodeCopiar()
            noPrograma(
                Sub(mdi)
                    ' The help file is taken from beside the program's assembly.
                    pathAjuda = Path.Combine(Path.GetDirectoryName(GetType(cxLogin).Assembly.Location), "Ajudas.rtf")
                    DocsTests.clicar(mdi, "ContentsToolStripMenuItem_Click")
                    Dim f As cxAjudas = mdi.MdiChildren.OfType(Of cxAjudas)().Single()
                    Assert.Contains("Documentos", f.rtfDoc.Text)
                    Assert.Contains("Prévios", f.rtfDoc.Text)
                    f.rtfDoc.Select(f.rtfDoc.Text.IndexOf("Prévios"), 7)
                    ' Cleared first, so the check below sees only what the copy put there.
                    Global.DalvoVex.My.MyProject.Forms.cxLogin.rtfTmp.Rtf = Nothing
                    ' The copy is expected to put the selected text into cxLogin.rtfTmp, which the
                    ' check below reads.
                    clicar(f, "btnCopy_Click")
                    Assert.Equal("Prévios", Global.DalvoVex.My.MyProject.Forms.cxLogin.rtfTmp.Text)
                End Sub)
        End Sub

    End Class

End Namespace
