Namespace Global.GreatMark

    ''' <summary>
    ''' The collections store (doAce): seven collections, their lookup lists, the shared places lists
    ''' and the caption of the Diversos collection.
    ''' Each collection keeps, in its own folder, a random-access item file (bd*Tits), its notes as
    ''' RTF in one binary file (bd*Rtf, offset and length in the item), a totals file (bd*Tot: units
    ''' and cost of the collection) and its themes and states lists (bd*Temas, bd*Esta). Items and
    ''' list entries are numbered from 1; lookup numbers in an item are list positions, 0 = none.
    ''' </summary>
    Public Class cbAce

        ''' <summary>
        ''' One fixed-length record of bd*Tits. Its Len sets the record size used by openRandom and
        ''' totalRecs. nTema and nEstado are positions in the collection's own Temas and Esta lists.
        ''' nPais to nColuna are positions in the shared lists. posRtf and lenRtf locate the notes
        ''' in bd*Rtf.
        ''' </summary>
        Public Structure recItem
            <VBFixedString(33)> Public tit As String
            <VBFixedString(23)> Public autor As String
            <VBFixedString(23)> Public editor As String
            Public nTema As Integer
            Public nEstado As Integer
            Public nPais As Integer
            Public nSitio As Integer
            Public nEstante As Integer
            Public nPrateleira As Integer
            Public nColuna As Integer
            Public numUni As Integer
            Public precoUni As Double
            Public iva As Single
            Public totCustoUni As Double
            Public precoNaPraca As Double
            Public precoFacial As Double
            Public carimbo As Boolean
            Public dataAqui As Date
            Public dataTema As Date
            <VBFixedString(30)> Public dataRec As String
            Public posRtf As Integer
            Public lenRtf As Integer
        End Structure

        ''' <summary>
        ''' One entry of a lookup list (themes, states, countries, places, bookcases, shelves,
        ''' columns). The title is padded to 33 characters.
        ''' </summary>
        Public Structure recLista
            <VBFixedString(33)> Public tit As String
        End Structure

        ''' <summary>
        ''' The single record at position 1 of bd*Tot. putTotais keeps it as a running sum over all
        ''' items, so it is never recomputed from the items.
        ''' </summary>
        Public Structure recTotais
            Public qtdTotal As Long
            Public totCusto As Decimal
        End Structure

        ''' <summary>File prefixes by selAcervo (1 Livros … 7 Filatelia).</summary>
        Private Shared ReadOnly prefixos() As String = {"", "Liv", "Mus", "Use", "Mod", "Lic", "Moe", "Sel"}

        ''' <summary>A fixed-width field as text: without its padding (blanks or NULs).</summary>
        Private Shared Function texto(ByVal campo As String) As String
            ' Unset fixed strings come back as Nothing or NUL-filled, so both are mapped to blanks
            ' before trimming; an unset field then reads as "".
            Return If(campo, String.Empty).Replace(ControlChars.NullChar, " "c).Trim()
        End Function

        ''' <summary>
        ''' Integer division, so a trailing partial record is not counted. For example, a file 2.5
        ''' records long gives 2.
        ''' </summary>
        Private Shared Function totalRecs(ByVal hdl As Short, ByVal lenRec As Integer) As Integer
            Return CInt(LOF(hdl) \ lenRec)
        End Function

        ''' <summary>Item idx of a lookup list (1-based); "" when out of range.</summary>
        Public Function getTit_Colecoes(ByVal hdl As Short, ByVal idx As Integer) As String
            Dim rec As New recLista
            ' Position 0, which the items use for "none", and positions past the end give ""
            ' instead of reading outside the file.
            If idx < 1 OrElse idx > totalRecs(hdl, Len(rec)) Then Return String.Empty
            FileGet(hdl, rec, idx)
            Return texto(rec.tit)
        End Function

        Private Shared Function getItem(ByVal hdlTit As Short, ByVal idx As Integer) As recItem
            ' An out-of-range idx returns this blank record: zero numbers, Nothing strings and
            ' Date.MinValue dates. putItemOut turns those into "", 0 and today.
            Dim rec As New recItem
            If idx >= 1 AndAlso idx <= totalRecs(hdlTit, Len(rec)) Then FileGet(hdlTit, rec, idx)
            Return rec
        End Function

        Private Shared Function getRtf(ByVal hdlRtf As Short, ByRef rec As recItem) As String
            ' A blank or new item has lenRtf 0, so the notes file is not touched.
            If rec.lenRtf <= 0 Then Return String.Empty
            ' The array is sized to lenRtf, so FileGet reads exactly that many bytes starting at
            ' byte posRtf (1-based, binary mode).
            Dim bytes(rec.lenRtf - 1) As Byte
            FileGet(hdlRtf, bytes, rec.posRtf)
            Return System.Text.Encoding.UTF8.GetString(bytes)
        End Function

        ''' <summary>
        ''' Writes the notes of rec: in place when they fit where the old ones were, else at the end of
        ''' the file (defragTotalTits reclaims the gaps).
        ''' </summary>
        Private Shared Sub putRtf(ByVal hdlRtf As Short, ByRef rec As recItem, ByVal rtf As String)
            ' Lengths are counted in UTF-8 bytes, not characters, so lenRtf matches what getRtf
            ' reads back.
            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(If(rtf, String.Empty))
            ' A slot is reused only when the new notes fit. For example, old notes of 500 bytes
            ' and new ones of 300 are written over the old ones, leaving 200 unused bytes. New
            ' notes of 600 bytes go after the current end of the file. posRtf < 1 marks an item
            ' that never had a slot.
            If bytes.Length > rec.lenRtf OrElse rec.posRtf < 1 Then rec.posRtf = CInt(LOF(hdlRtf)) + 1
            rec.lenRtf = bytes.Length
            ' Empty notes keep their position with length 0 and write nothing.
            If bytes.Length > 0 Then FilePut(hdlRtf, bytes, rec.posRtf)
        End Sub

        Private Shared Function getTotais(ByVal hdlTot As Short) As recTotais
            ' A new, empty totals file reads as 0 units and 0 cost.
            Dim tot As New recTotais
            If LOF(hdlTot) > 0 Then FileGet(hdlTot, tot, 1)
            Return tot
        End Function

        ''' <summary>Dates the form's pickers accept (from 1753); an unset date gives today.</summary>
        Private Shared Function dataValida(ByVal d As Date) As Date
            ' Dates before 1753 (an unset Date is year 1) would be refused by the form's date
            ' pickers, so today is shown instead. The stored value is not changed.
            If d.Year < 1753 Then Return Date.Today
            Return d
        End Function

        ''' <summary>Copies an item into the form's fields (getOneNomeTit and a search hit).</summary>
        Private Shared Sub putItemOut(ByRef rec As recItem, ByVal hdlRtf As Short, ByRef autor As String, ByRef editor As String,
                                        ByRef rtf As String, ByRef bytesRtf As Integer, ByRef numUni As Integer,
                                        ByRef precoUni As Double, ByRef totCustoUni As Double, ByRef nTema As Integer,
                                        ByRef nEstado As Integer, ByRef nPais As Integer, ByRef nSitio As Integer,
                                        ByRef nEstante As Integer, ByRef nPrateleira As Integer, ByRef nColuna As Integer,
                                        ByRef carimbo As Boolean, ByRef precoFacial As Double, ByRef precoNaPraca As Double,
                                        ByRef dataAqui As Date, ByRef dataTema As Date, ByRef dataRec As String,
                                        ByRef iva As Single)
            ' The title is not copied here. getOneNomeTit returns it, and searchFirstPos sets it
            ' itself.
            autor = texto(rec.autor) : editor = texto(rec.editor)
            ' bytesRtf gets the stored byte length, not the character count of rtf.
            rtf = getRtf(hdlRtf, rec) : bytesRtf = rec.lenRtf
            numUni = rec.numUni : precoUni = rec.precoUni : totCustoUni = rec.totCustoUni : iva = rec.iva
            nTema = rec.nTema : nEstado = rec.nEstado : nPais = rec.nPais : nSitio = rec.nSitio
            nEstante = rec.nEstante : nPrateleira = rec.nPrateleira : nColuna = rec.nColuna
            carimbo = rec.carimbo : precoFacial = rec.precoFacial : precoNaPraca = rec.precoNaPraca
            ' Only these two dates pass through dataValida. dataRec is text and is shown as
            ' stored.
            dataAqui = dataValida(rec.dataAqui) : dataTema = dataValida(rec.dataTema)
            dataRec = texto(rec.dataRec)
        End Sub

        ''' <summary>Folder of each collection by the handle of its item file (set by openFiles).</summary>
        Protected pastas As New Dictionary(Of Short, String)

        ''' <summary>
        ''' Sorts the items A→Z by title; their notes and their front and back pictures (n &amp; "f.jpg",
        ''' n &amp; "v.jpg" in the collection's folder) move with them.
        ''' </summary>
        Public Sub sortTits(ByVal hdlTit As Short, ByVal totalTits As Integer, ByVal selAcervo As Byte, ByRef stopCmd As Boolean)
            ' All items are loaded into memory before any is rewritten, because the writes below
            ' overwrite records that are still unread.
            Dim recs As New List(Of recItem)
            For idx As Integer = 1 To totalTits
                recs.Add(getItem(hdlTit, idx))
            Next
            ' ordem(k - 1) is the old position of the item that ends up at position k. OrderBy is
            ' stable, so equal titles keep their relative order. For example, titles 1 "Zeta" and
            ' 2 "Alfa" give ordem = {2, 1}.
            Dim ordem As List(Of Integer) = Enumerable.Range(1, totalTits).OrderBy(Function(i) texto(recs(i - 1).tit),
                                                                                 StringComparer.CurrentCultureIgnoreCase).ToList()
            For idx As Integer = 1 To ordem.Count
                ' The whole record moves, posRtf and lenRtf included, so each item keeps its notes
                ' and bd*Rtf itself is not rewritten.
                Dim rec As recItem = recs(ordem(idx - 1) - 1)
                FilePut(hdlTit, rec, idx)
            Next
            Dim pasta As String = Nothing
            ' Only handles opened by openColecao are in pastas. For any other handle the records
            ' are sorted but the picture files stay where they are.
            If pastas.TryGetValue(hdlTit, pasta) Then
                For Each lado As String In {"f.jpg", "v.jpg"}
                    For idx As Integer = 1 To ordem.Count
                        ' First pass: each picture is renamed to its new number plus ".tmp". With
                        ' ordem = {2, 1}, 2f.jpg becomes 1f.jpg.tmp. Renaming straight to 1f.jpg
                        ' would clash with the 1f.jpg that has not moved yet.
                        If System.IO.File.Exists(pasta & ordem(idx - 1) & lado) Then System.IO.File.Move(pasta & ordem(idx - 1) & lado, pasta & idx & lado & ".tmp")
                    Next
                    For idx As Integer = 1 To ordem.Count
                        ' Second pass: every ".tmp" name is free to take its final name. Items
                        ' without a picture are skipped by the Exists test.
                        If System.IO.File.Exists(pasta & idx & lado & ".tmp") Then System.IO.File.Move(pasta & idx & lado & ".tmp", pasta & idx & lado)
                    Next
                Next
            End If
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Rewrites the collection's notes file (path &amp; "bd*Rtf") with only the notes the items
        ''' point to, packed in item order, and reopens it under the same handle.
        ''' </summary>
        Public Sub defragTotalTits(ByVal path As String, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal totalTits As Integer,
                                   ByVal selAcervo As Byte, ByRef stopCmd As Boolean)
            ' For example, a path of "…\Livros\" with selAcervo 1 gives "…\Livros\bdLiv", the same
            ' name openColecao opened.
            Dim fileRtf As String = path & "bd" & prefixos(selAcervo) & "Rtf"
            Dim fileTmp As String = fileRtf & ".tmp"
            ' A temp file left over from an earlier run is deleted, so the packed notes start at
            ' byte 1 and are not mixed with old bytes.
            If System.IO.File.Exists(fileTmp) Then Kill(fileTmp)
            Dim hdlTmp As Short = CShort(FreeFile())
            FileOpen(hdlTmp, fileTmp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)
            ' pos is the next free byte in the temp file, and each item's notes start there.
            Dim pos As Integer = 1
            For idx As Integer = 1 To totalTits
                Dim rec As recItem = getItem(hdlTit, idx)
                ' The notes are read from the old file before rec is changed, using the old posRtf
                ' and lenRtf.
                Dim rtf As String = getRtf(hdlRtf, rec)
                ' Resetting lenRtf to 0 makes putRtf treat the slot as too small and append. In a
                ' file written strictly in order that append lands at pos. Empty notes keep pos
                ' with length 0.
                rec.posRtf = pos : rec.lenRtf = 0
                putRtf(hdlTmp, rec, rtf)
                pos += rec.lenRtf
                ' Each item is rewritten right after its notes are copied, so the item file points
                ' into the temp file. From here on, the old notes file must be replaced.
                FilePut(hdlTit, rec, idx)
            Next
            FileClose(hdlTmp)
            ' The old file is closed before Kill, because a file that is still open cannot be
            ' deleted.
            FileClose(hdlRtf)
            Kill(fileRtf)
            Rename(fileTmp, fileRtf)
            ' The same handle number is reopened, so the handle the caller holds (for example
            ' udt.hdlLivRtf) stays valid and now points to the packed file.
            FileOpen(hdlRtf, fileRtf, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Looks for strSearch (ignoring case) in field indexSch (0 title, 1 author, 2 editor, 3 id,
        ''' 4 notes, 5 creation date) of the items after (yForward) or before the current one. A hit
        ''' loads that item into the arguments and returns the 1-based position of the match in the
        ''' field; -1 when nothing is found.
        ''' </summary>
        Public Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef bytesRtf As Integer,
                                       ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal selAcervo As Byte, ByRef atual As Integer,
                                       ByRef tit As String, ByRef autor As String, ByRef editor As String, ByRef rtf As String,
                                       ByRef numUni As Integer, ByRef precoUni As Double, ByRef totCustoUni As Double,
                                       ByRef nTema As Integer, ByRef nEstado As Integer, ByRef nPais As Integer, ByRef nSitio As Integer,
                                       ByRef nEstante As Integer, ByRef nPrateleira As Integer, ByRef nColuna As Integer,
                                       ByRef carimbo As Boolean, ByRef precoFacial As Double, ByRef precoNaPraca As Double,
                                       ByRef dataAqui As Date, ByRef dataTema As Date, ByRef dataRec As String,
                                       ByVal indexSch As Byte, ByVal totalTits As Integer, ByRef iva As Single,
                                       ByRef totCusto As String, ByRef qtdTotal As Long, ByVal hdlTot As Short,
                                       ByRef id As String, ByRef stopCmd As Boolean) As Integer
            ' passo is +1 forward and -1 backward. The search starts next to atual and never
            ' re-checks the current item.
            Dim passo As Integer = If(yForward, 1, -1)
            Dim idx As Integer = atual + passo
            Dim pos As Integer = 0
            Dim rec As recItem
            ' The scan stops at either end without wrapping. For example, atual 3 searching
            ' backward checks 2, then 1, then returns -1.
            Do While idx >= 1 AndAlso idx <= totalTits
                rec = getItem(hdlTit, idx)
                Dim campo As String = String.Empty
                Select Case indexSch
                    Case 0 : campo = rec.tit
                    Case 1 : campo = rec.autor
                    Case 2 : campo = rec.editor
                    ' For kind 3 the field is the item's position itself, so "1" also matches
                    ' items 10 to 19, and so on.
                    Case 3 : campo = CStr(idx)
                    Case 4
                        ' Kind 4 searches the plain text of the notes. The RTF is loaded into a
                        ' RichTextBox so that control words are not matched.
                        Using rtb As New RichTextBox
                            Try
                                ' Notes that are not valid RTF raise ArgumentException and leave
                                ' the box empty, so that item simply does not match.
                                rtb.Rtf = getRtf(hdlRtf, rec)
                            Catch ex As ArgumentException
                            End Try
                            campo = rtb.Text
                        End Using
                    Case 5 : campo = rec.dataRec
                End Select
                ' InStr is 1-based and ignores case. For example, searching "rom" in "Alfa Romeo"
                ' gives 6. An unset field reads as "" and gives 0.
                pos = InStr(1, texto(campo), strSearch, CompareMethod.Text)
                If pos > 0 Then
                    ' A hit moves atual to the item found, so the next call continues from there.
                    atual = idx : id = CStr(idx) : tit = texto(rec.tit)
                    putItemOut(rec, hdlRtf, autor, editor, rtf, bytesRtf, numUni, precoUni, totCustoUni, nTema, nEstado,
                               nPais, nSitio, nEstante, nPrateleira, nColuna, carimbo, precoFacial, precoNaPraca,
                               dataAqui, dataTema, dataRec, iva)
                    Dim tot As recTotais = getTotais(hdlTot)
                    ' Unlike getOneNomeTit, which returns the Decimal, the cost here is given back
                    ' as text with thousands separators and two decimals, using the current
                    ' culture.
                    qtdTotal = tot.qtdTotal : totCusto = Format(tot.totCusto, "##,##0.00")
                    stopCmd = False
                    Return pos
                End If
                idx += passo
            Loop
            stopCmd = False
            Return -1
        End Function

        ''' <summary>
        ''' The one record of bdDiversos: the caption of collection 3, at most 15 characters.
        ''' </summary>
        Public Structure recNome
            <VBFixedString(15)> Public nome As String
        End Structure

        ''' <summary>
        ''' Opens (creating when missing) every file of the collections under udt.path: each
        ''' collection in its own folder (pathLiv … pathSel, pathDiv), the shared lists and the
        ''' Diversos caption in udt.path. Sets every handle and total.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As Global.DalvoVex.typAce)
            ' The seven collections are opened with selAcervo 1 to 7, matching prefixos. The
            ' folder of collection 3 is "Diversos" while its files use the prefix "Use".
            openColecao(udt.path & "Livros\", 1, udt.pathLiv, udt.hdlLiv, udt.hdlLivRtf, udt.hdlTotLiv, udt.totalLiv,
                        udt.hdlTemasLiv, udt.totalTemasLiv, udt.hdlEstaLiv, udt.totalEstaLiv)
            openColecao(udt.path & "Musicas\", 2, udt.pathMus, udt.hdlMus, udt.hdlMusRtf, udt.hdlTotMus, udt.totalMus,
                        udt.hdlTemasMus, udt.totalTemasMus, udt.hdlEstaMus, udt.totalEstaMus)
            openColecao(udt.path & "Diversos\", 3, udt.pathDiv, udt.hdlUse, udt.hdlUseRtf, udt.hdlTotUse, udt.totalUse,
                        udt.hdlTemasUse, udt.totalTemasUse, udt.hdlEstaUse, udt.totalEstaUse)
            openColecao(udt.path & "Modelismo\", 4, udt.pathMod, udt.hdlMod, udt.hdlModRtf, udt.hdlTotMod, udt.totalMod,
                        udt.hdlTemasMod, udt.totalTemasMod, udt.hdlEstaMod, udt.totalEstaMod)
            openColecao(udt.path & "Bebidas\", 5, udt.pathLic, udt.hdllic, udt.hdllicRtf, udt.hdlTotLic, udt.totalLic,
                        udt.hdlTemasLic, udt.totalTemasLic, udt.hdlEstaLic, udt.totalEstaLic)
            openColecao(udt.path & "Numismatica\", 6, udt.pathMoe, udt.hdlMoe, udt.hdlMoeRtf, udt.hdlTotMoe, udt.totalMoe,
                        udt.hdlTemasMoe, udt.totalTemasMoe, udt.hdlEstaMoe, udt.totalEstaMoe)
            openColecao(udt.path & "Filatelia\", 7, udt.pathSel, udt.hdlSel, udt.hdlSelRtf, udt.hdlTotSel, udt.totalSel,
                        udt.hdlTemasSel, udt.totalTemasSel, udt.hdlEstaSel, udt.totalEstaSel)
            ' The shared lists sit directly in udt.path, and every collection's items point into
            ' them.
            openLista(udt.path & "bdPaises", udt.hdlPaises, udt.totalPaises)
            openLista(udt.path & "bdSitios", udt.hdlSitios, udt.totalSitios)
            openLista(udt.path & "bdEstantes", udt.hdlEstantes, udt.totalEstantes)
            openLista(udt.path & "bdPrateleiras", udt.hdlPrateleiras, udt.totalPrateleiras)
            openLista(udt.path & "bdColunas", udt.hdlColunas, udt.totalColunas)

            Dim nome As New recNome
            ' bdDiversos holds only the caption. It is read here, and saveNewTitDiversos replaces
            ' it.
            udt.hdlDivesos = openRandom(udt.path & "bdDiversos", Len(nome))
            If LOF(udt.hdlDivesos) > 0 Then FileGet(udt.hdlDivesos, nome, 1)
            udt.divesosTit = texto(nome.nome)
            ' An empty or new file falls back to the default caption.
            If udt.divesosTit = String.Empty Then udt.divesosTit = "Diversos"
        End Sub

        Private Shared Function openRandom(ByVal file As String, ByVal lenRec As Integer) As Short
            ' FreeFile gives the lowest unused number. Each number must therefore be opened before
            ' the next FreeFile call, or two files would get the same handle.
            Dim hdl As Short = CShort(FreeFile())
            FileOpen(hdl, file, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, lenRec)
            Return hdl
        End Function

        ''' <summary>Opens a lookup list; a new one holds one blank entry.</summary>
        Private Shared Sub openLista(ByVal file As String, ByRef hdl As Short, ByRef total As Integer)
            Dim rec As New recLista
            hdl = openRandom(file, Len(rec))
            ' A new list gets one blank entry, so its total starts at 1.
            If LOF(hdl) = 0 Then
                rec.tit = String.Empty
                FilePut(hdl, rec, 1)
            End If
            total = totalRecs(hdl, Len(rec))
        End Sub

        ''' <summary>Opens one collection in its folder; a new one holds one blank item.</summary>
        Private Sub openColecao(ByVal folder As String, ByVal selAcervo As Byte, ByRef path As String,
                                       ByRef hdl As Short, ByRef hdlRtf As Short, ByRef hdlTot As Short, ByRef total As Integer,
                                       ByRef hdlTemas As Short, ByRef totalTemas As Integer,
                                       ByRef hdlEsta As Short, ByRef totalEsta As Integer)
            ' In the platform's separator, as the login's folders: GDI+ saves pictures under this path.
            folder = folder.Replace("\"c, IO.Path.DirectorySeparatorChar)
            ' For example, ".../Livros/" with selAcervo 1 gives the prefix ".../Livros/bdLiv",
            ' followed by Tits, Rtf, Tot, Temas and Esta.
            Dim prefixo As String = folder & "bd" & prefixos(selAcervo)
            path = folder
            ' This creates the folder if it is missing, so FileOpen can create the files inside
            ' it.
            System.IO.Directory.CreateDirectory(folder)
            Dim rec As New recItem
            hdl = openRandom(prefixo & "Tits", Len(rec))
            If LOF(hdl) = 0 Then
                ' A new collection gets one blank item dated today, so total starts at 1 and
                ' position 1 can be read at once.
                rec.dataAqui = Date.Today : rec.dataTema = Date.Today
                FilePut(hdl, rec, 1)
            End If
            total = totalRecs(hdl, Len(rec))
            ' The folder is recorded under the item file's handle, which is how sortTits finds the
            ' pictures.
            pastas(hdl) = folder
            hdlRtf = CShort(FreeFile())
            ' The notes file is opened in binary mode, because notes have variable length and are
            ' addressed by byte offset.
            FileOpen(hdlRtf, prefixo & "Rtf", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)
            hdlTot = openRandom(prefixo & "Tot", Len(New recTotais))
            openLista(prefixo & "Temas", hdlTemas, totalTemas)
            openLista(prefixo & "Esta", hdlEsta, totalEsta)
        End Sub

        ''' <summary>
        ''' Reads item atual into the form's fields and returns its title (blanks past the end), with
        ''' the collection's totals of units and cost.
        ''' </summary>
        Public Function getOneNomeTit(ByVal hdlTit As Short, ByVal selAcervo As Byte, ByVal atual As Integer,
                                      ByRef autor As String, ByRef editor As String, ByVal hdlRtf As Short, ByRef rtf As String,
                                      ByRef bytesRtf As Integer, ByRef numUni As Integer, ByRef precoUni As Double,
                                      ByRef totCustoUni As Double, ByRef nTema As Integer, ByRef nEstado As Integer,
                                      ByRef nPais As Integer, ByRef nSitio As Integer, ByRef nEstante As Integer,
                                      ByRef nPrateleira As Integer, ByRef nColuna As Integer, ByRef carimbo As Boolean,
                                      ByRef precoFacial As Double, ByRef precoNaPraca As Double, ByRef dataAqui As Date,
                                      ByRef dataTema As Date, ByRef dataRec As String, ByRef iva As Single,
                                      ByRef totCusto As Decimal, ByRef qtdTotal As Long, ByVal hdlTot As Short,
                                      ByRef stopCmd As Boolean) As String
            ' An atual outside 1 to the total reads a blank item, so the returned title is "" and
            ' the numbers are 0.
            Dim rec As recItem = getItem(hdlTit, atual)
            putItemOut(rec, hdlRtf, autor, editor, rtf, bytesRtf, numUni, precoUni, totCustoUni, nTema, nEstado, nPais,
                       nSitio, nEstante, nPrateleira, nColuna, carimbo, precoFacial, precoNaPraca, dataAqui, dataTema,
                       dataRec, iva)
            ' The totals cover the whole collection, not just this item.
            Dim tot As recTotais = getTotais(hdlTot)
            totCusto = tot.totCusto : qtdTotal = tot.qtdTotal
            stopCmd = False
            Return texto(rec.tit)
        End Function

        ''' <summary>
        ''' Fills rec from the form (lookup indexes are 0-based, -1 = none, stored 1-based) and works
        ''' out the cost of its units: units × price plus the tax in %, to the cent.
        ''' </summary>
        Private Shared Sub putItemIn(ByRef rec As recItem, ByVal tit As String, ByVal autor As String, ByVal editor As String,
                                     ByVal idxTema As Integer, ByVal idxEstado As Integer, ByVal idxPais As Integer,
                                     ByVal idxSitio As Integer, ByVal idxEstante As Integer, ByVal idxPrateleira As Integer,
                                     ByVal idxColuna As Integer, ByVal numUni As Integer, ByVal precoUni As Double,
                                     ByVal carimbo As Boolean, ByVal precoFacial As Double, ByVal precoNaPraca As Double,
                                     ByVal dataAqui As Date, ByVal dataTema As Date, ByVal iva As Single)
            ' dataRec is not set here. atualizarRecord therefore keeps the stored creation date,
            ' and addNewTitLenDoc sets it itself.
            rec.tit = tit : rec.autor = autor : rec.editor = editor
            ' The form uses 0-based list indexes with -1 for none, so +1 stores 1-based positions
            ' with 0 for none. For example, index 2 is stored as 3, and -1 as 0.
            rec.nTema = idxTema + 1 : rec.nEstado = idxEstado + 1 : rec.nPais = idxPais + 1 : rec.nSitio = idxSitio + 1
            rec.nEstante = idxEstante + 1 : rec.nPrateleira = idxPrateleira + 1 : rec.nColuna = idxColuna + 1
            rec.numUni = numUni : rec.precoUni = precoUni : rec.iva = iva
            ' For example, 3 units at 10.00 with iva 23 give 3 × 10 × 1.23 = 36.90. iva 0 gives
            ' plain units × price.
            rec.totCustoUni = Math.Round(numUni * precoUni * (1 + iva / 100), 2)
            rec.carimbo = carimbo : rec.precoFacial = precoFacial : rec.precoNaPraca = precoNaPraca
            rec.dataAqui = dataAqui : rec.dataTema = dataTema
        End Sub

        ''' <summary>
        ''' Replaces the units and cost of one item (old values, new values) in the collection's totals.
        ''' </summary>
        Private Shared Sub putTotais(ByVal hdlTot As Short, ByRef velho As recItem, ByRef novo As recItem,
                                     ByRef totCusto As Decimal, ByRef qtdTotal As Long)
            Dim tot As recTotais = getTotais(hdlTot)
            ' Only the difference is applied. For example, an item going from 2 units costing
            ' 20.00 to 3 units costing 36.90 adds 1 unit and 16.90 to the totals.
            tot.qtdTotal += novo.numUni - velho.numUni
            ' Each cost is converted to Decimal before subtracting, so the running total keeps
            ' Decimal arithmetic.
            tot.totCusto += CDec(novo.totCustoUni) - CDec(velho.totCustoUni)
            ' Position 1 is always written, which also creates the record in a new, empty totals
            ' file.
            FilePut(hdlTot, tot, 1)
            totCusto = tot.totCusto : qtdTotal = tot.qtdTotal
        End Sub

        ''' <summary>Appends a new item; totalTits grows by one. Returns the length of its notes.</summary>
        Public Function addNewTitLenDoc(ByVal tit As String, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal rtf As String,
                                        ByRef totalTits As Integer, ByVal autor As String, ByVal editor As String,
                                        ByVal idxTema As Integer, ByVal idxEstado As Integer, ByVal idxPais As Integer,
                                        ByVal idxSitio As Integer, ByVal idxEstante As Integer, ByVal idxPrateleira As Integer,
                                        ByVal idxColuna As Integer, ByVal numUni As Integer, ByVal precoUni As Double,
                                        ByVal carimbo As Boolean, ByVal precoFacial As Double, ByVal precoNaPraca As Double,
                                        ByVal selAcervo As Byte, ByVal dataAqui As Date, ByVal dataTema As Date,
                                        ByVal dataRec As String, ByRef totCustoUni As Double, ByVal iva As Single,
                                        ByRef totCusto As Decimal, ByRef qtdTotal As Long, ByVal hdlTot As Short,
                                        ByRef stopCmd As Boolean) As Integer
            ' A blank velho has 0 units and 0 cost, so putTotais adds the new item's full values.
            Dim velho As New recItem
            Dim rec As New recItem
            putItemIn(rec, tit, autor, editor, idxTema, idxEstado, idxPais, idxSitio, idxEstante, idxPrateleira, idxColuna,
                      numUni, precoUni, carimbo, precoFacial, precoNaPraca, dataAqui, dataTema, iva)
            rec.dataRec = dataRec
            ' The notes are written before the item so that posRtf and lenRtf are saved with it. A
            ' new item has posRtf 0, so its notes are appended.
            putRtf(hdlRtf, rec, rtf)
            ' The new position comes from the item file's length, not from the incoming totalTits,
            ' which is then overwritten.
            totalTits = totalRecs(hdlTit, Len(rec)) + 1
            FilePut(hdlTit, rec, totalTits)
            totCustoUni = rec.totCustoUni
            putTotais(hdlTot, velho, rec, totCusto, qtdTotal)
            stopCmd = False
            Return rec.lenRtf
        End Function

        ''' <summary>Rewrites item atual; its creation date is kept.</summary>
        Public Sub atualizarRecord(ByVal tit As String, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal rtf As String,
                                   ByVal atual As Integer, ByRef bytesRtf As Integer, ByVal autor As String, ByVal editor As String,
                                   ByVal idxTema As Integer, ByVal idxEstado As Integer, ByVal idxPais As Integer,
                                   ByVal idxSitio As Integer, ByVal idxEstante As Integer, ByVal idxPrateleira As Integer,
                                   ByVal idxColuna As Integer, ByVal precoUni As Double, ByVal numUni As Integer,
                                   ByRef totCustoUni As Double, ByVal carimbo As Boolean, ByVal precoFacial As Double,
                                   ByVal precoNaPraca As Double, ByVal selAcervo As Byte, ByVal dataAqui As Date,
                                   ByVal dataTema As Date, ByVal iva As Single, ByRef totCusto As Decimal, ByRef qtdTotal As Long,
                                   ByVal hdlTot As Short, ByRef stopCmd As Boolean)
            Dim velho As recItem = getItem(hdlTit, atual)
            ' rec is a copy of the stored item (a structure), so velho keeps the old units and
            ' cost for putTotais.
            Dim rec As recItem = velho
            putItemIn(rec, tit, autor, editor, idxTema, idxEstado, idxPais, idxSitio, idxEstante, idxPrateleira, idxColuna,
                      numUni, precoUni, carimbo, precoFacial, precoNaPraca, dataAqui, dataTema, iva)
            ' Because rec carries the old posRtf and lenRtf, notes that are no longer than before
            ' are written in place.
            putRtf(hdlRtf, rec, rtf)
            FilePut(hdlTit, rec, atual)
            bytesRtf = rec.lenRtf : totCustoUni = rec.totCustoUni
            putTotais(hdlTot, velho, rec, totCusto, qtdTotal)
            stopCmd = False
        End Sub

        Public Function displayTip(ByVal hdlTit As Short, ByVal idx As Integer, ByVal selAcervo As Byte) As String
            ' A position outside the file gives "".
            Return texto(getItem(hdlTit, idx).tit)
        End Function

        ''' <summary>Appends an entry to a lookup list; total grows by one and is the new position.</summary>
        Public Function newAtual_TitColecoes(ByVal hdl As Short, ByRef total As Integer, ByVal tit As String) As Integer
            Dim rec As New recLista
            rec.tit = tit
            ' The new position is taken from the file's length, whatever total held before.
            total = totalRecs(hdl, Len(rec)) + 1
            FilePut(hdl, rec, total)
            Return total
        End Function

        Public Sub upDateTit_Colecoes(ByVal hdl As Short, ByVal atual As Integer, ByVal tit As String)
            Dim rec As New recLista
            rec.tit = tit
            ' The entry at position atual is replaced, so every item that refers to that position
            ' shows the new text.
            FilePut(hdl, rec, atual)
        End Sub

        Public Sub saveNewTitDiversos(ByVal hdl As Short, ByVal nome As String)
            Dim rec As New recNome
            ' The caption is always stored in the single record at position 1.
            rec.nome = nome
            FilePut(hdl, rec, 1)
        End Sub

        Public Sub closeAcervos(ByVal hdlLiv As Short, ByVal hdlLivRtf As Short, ByVal hdlMus As Short, ByVal hdlMusRtf As Short,
                                ByVal hdlUse As Short, ByVal hdlUseRtf As Short, ByVal hdlMod As Short, ByVal hdlModRtf As Short,
                                ByVal hdlLic As Short, ByVal hdlLicRtf As Short, ByVal hdlMoe As Short, ByVal hdlMoeRtf As Short,
                                ByVal hdlSel As Short, ByVal hdlSelRtf As Short, ByVal hdlDivesos As Short)
            ' Together with the next two close methods, this closes every handle that openFiles
            ' opens. The totals files are closed in closePaisSitEstPraCol, not here.
            FileClose(hdlLiv, hdlLivRtf, hdlMus, hdlMusRtf, hdlUse, hdlUseRtf, hdlMod, hdlModRtf, hdlLic, hdlLicRtf,
                      hdlMoe, hdlMoeRtf, hdlSel, hdlSelRtf, hdlDivesos)
        End Sub

        Public Sub closeTemasSituacoes(ByVal hdlTemasLiv As Short, ByVal hdlTemasMus As Short, ByVal hdlTemasSel As Short,
                                       ByVal hdlTemasMoe As Short, ByVal hdlTemasUse As Short, ByVal hdlTemasLic As Short,
                                       ByVal hdlTemasMod As Short, ByVal hdlEstaLiv As Short, ByVal hdlEstaMus As Short,
                                       ByVal hdlEstaSel As Short, ByVal hdlEstaMoe As Short, ByVal hdlEstaUse As Short,
                                       ByVal hdlEstaLic As Short, ByVal hdlEstaMod As Short)
            ' These are the themes and states lists of all seven collections, two per collection.
            FileClose(hdlTemasLiv, hdlTemasMus, hdlTemasSel, hdlTemasMoe, hdlTemasUse, hdlTemasLic, hdlTemasMod,
                      hdlEstaLiv, hdlEstaMus, hdlEstaSel, hdlEstaMoe, hdlEstaUse, hdlEstaLic, hdlEstaMod)
        End Sub

        Public Sub closePaisSitEstPraCol(ByVal hdlPaises As Short, ByVal hdlSitios As Short, ByVal hdlEstantes As Short,
                                         ByVal hdlColunas As Short, ByVal hdlPrateleiras As Short, ByVal hdlTotLiv As Short,
                                         ByVal hdlTotMus As Short, ByVal hdlTotUse As Short, ByVal hdlTotMod As Short,
                                         ByVal hdlTotLic As Short, ByVal hdlTotMoe As Short, ByVal hdlTotSel As Short)
            ' This closes the five shared lists and the totals file of each collection.
            FileClose(hdlPaises, hdlSitios, hdlEstantes, hdlColunas, hdlPrateleiras, hdlTotLiv, hdlTotMus, hdlTotUse,
                      hdlTotMod, hdlTotLic, hdlTotMoe, hdlTotSel)
        End Sub

    End Class

End Namespace
