' The Tip/Tit store shared by Documentos (cDocs), Cifrados (cCif), Ilustrados (cIlus) and Contatos (cCont).
'
' How a store is made from it:
' - Declare a Structure with the store's own title fields (fixed-width strings with <VBFixedString(n)>): a
'   crypt flag (CifExt), contact fields, a picture chain... A title record is TitRec(Of YourExt): the shared
'   fields in .core, yours in .ext. Both are read and written together, travel with the record when titles
'   are sorted, and are kept by defrag, export and import. A store with no fields of its own uses
'   System.ValueTuple (cDocs).
' - Inherit TipTitStore(Of YourExt), pass the file prefix to New (e.g. "bdDoc" gives bdDocTips, bdDocTits
'   and bdDocRtfs), and write Friend Sub openFiles(ByRef udt As <the eModule structure>) calling openStore
'   (open any extra file of your own there too).
' - The public members here have the Documentos signatures. Where a form passes more arguments, add an
'   Overloads member with that signature that calls the matching Protected ...Core member: the record
'   (rec) passed to or returned by a core member carries your fields in rec.ext. For updates, start from
'   readTit to keep stored fields the caller does not send. Override searchText to search your own fields
'   (indexSch beyond 4) or to hide a field from the search. readTip/writeTip/readTit/writeTit/readRtf/
'   putRtf are there for members of your own.
' Files: Tips are random records TipRec 1..totTips (blank name = deleted); Tits are random records 1..totTits
' chained per Tip by nextTit/backTit (0 at the ends); each RTF is a run of UTF-8 bytes in the Rtfs binary
' file at posRtf (1-based), lenRtf bytes long. A new store holds one blank Tip with one blank Tit.
Namespace Global.GreatMark

    ''' <summary>
    ''' The shared fields of a title record. numTitInTits is the title's position in its Tip's chain.
    ''' </summary>
    Public Structure TitCore
        <VBFixedString(129)> Public nome As String
        Public nextTit As Integer
        Public backTit As Integer
        Public posRtf As Integer
        Public lenRtf As Integer
        Public numTitInTits As Integer
        <VBFixedString(30)> Public data As String
    End Structure

    ''' <summary>
    ''' A title record: the shared fields (core) and the store's own (ext).
    ''' </summary>
    Public Structure TitRec(Of TExt As Structure)
        Public core As TitCore
        Public ext As TExt
    End Structure

    ''' <summary>
    ''' A type (Tip) record: its name and its chain of titles.
    ''' </summary>
    Public Structure TipRec
        <VBFixedString(64)> Public nome As String
        Public firstTit As Integer
        Public lastTit As Integer
        Public count As Integer
    End Structure

    Public MustInherit Class TipTitStore(Of TExt As Structure)

        Private ReadOnly prefixo As String

        Protected Sub New(ByVal prefixoFicheiros As String)
            prefixo = prefixoFicheiros
        End Sub

#Region " Files and records "

        ''' <summary>
        ''' Opens (creating and seeding when missing) the three files in path, which ends in "\".
        ''' </summary>
        Protected Sub openStore(ByVal path As String, ByRef hdlTip As Short, ByRef hdlTit As Short, ByRef hdlRtf As Short,
                                ByRef totTips As Integer, ByRef totTits As Integer)
            openSet(path, hdlTip, hdlTit, hdlRtf)
            totTips = CInt(LOF(hdlTip) \ Len(New TipRec))
            totTits = CInt(LOF(hdlTit) \ Len(New TitRec(Of TExt)))
            If totTips = 0 Then seedBlank(hdlTip, hdlTit, totTips, totTits)
        End Sub

        Private Sub openSet(ByVal path As String, ByRef hdlTip As Short, ByRef hdlTit As Short, ByRef hdlRtf As Short)
            hdlTip = CShort(FreeFile())
            FileOpen(hdlTip, path & prefixo & "Tips", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New TipRec))
            hdlTit = CShort(FreeFile())
            FileOpen(hdlTit, path & prefixo & "Tits", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New TitRec(Of TExt)))
            hdlRtf = CShort(FreeFile())
            FileOpen(hdlRtf, path & prefixo & "Rtfs", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)
        End Sub

        Private Sub seedBlank(ByVal hdlTip As Short, ByVal hdlTit As Short, ByRef totTips As Integer, ByRef totTits As Integer)
            Dim rec As New TitRec(Of TExt)
            rec.core = New TitCore With {.nome = "", .data = CStr(Date.Now), .numTitInTits = 1}
            totTits += 1
            writeTit(hdlTit, totTits, rec)
            Dim tip As New TipRec With {.nome = "", .firstTit = totTits, .lastTit = totTits, .count = 1}
            totTips += 1
            writeTip(hdlTip, totTips, tip)
        End Sub

        Public Sub closeFiles(ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short)
            FileClose(hdlTip, hdlTit, hdlRtf)
        End Sub

        Protected Function readTip(ByVal hdlTip As Short, ByVal n As Integer) As TipRec
            Dim tip As New TipRec
            FileGet(hdlTip, tip, n)
            Return tip
        End Function

        Protected Sub writeTip(ByVal hdlTip As Short, ByVal n As Integer, ByVal tip As TipRec)
            FilePut(hdlTip, tip, n)
        End Sub

        Protected Function readTit(ByVal hdlTit As Short, ByVal n As Integer) As TitRec(Of TExt)
            Dim rec As New TitRec(Of TExt)
            FileGet(hdlTit, rec, n)
            Return rec
        End Function

        Protected Sub writeTit(ByVal hdlTit As Short, ByVal n As Integer, ByVal rec As TitRec(Of TExt))
            FilePut(hdlTit, rec, n)
        End Sub

        ''' <summary>
        ''' A stored name without the padding of its fixed width.
        ''' </summary>
        Protected Shared Function clean(ByVal s As String) As String
            If s Is Nothing Then Return ""
            Return s.Trim(" "c, ChrW(0))
        End Function

        Protected Function readRtf(ByVal hdlRtf As Short, ByVal c As TitCore) As String
            If c.lenRtf <= 0 Then Return ""
            Dim b(c.lenRtf - 1) As Byte
            FileGet(hdlRtf, b, c.posRtf)
            Return System.Text.Encoding.UTF8.GetString(b)
        End Function

        ''' <summary>
        ''' Writes rtf over the old bytes when it fits, else at the end of the file; sets c's position and length.
        ''' </summary>
        Protected Sub putRtf(ByVal hdlRtf As Short, ByVal rtf As String, ByRef c As TitCore)
            Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(If(rtf, ""))
            If b.Length > 0 Then
                If b.Length > c.lenRtf OrElse c.posRtf < 1 Then c.posRtf = CInt(LOF(hdlRtf)) + 1
                FilePut(hdlRtf, b, c.posRtf)
            End If
            c.lenRtf = b.Length
        End Sub

#End Region

#Region " Read, update, add "

        Public Function strNomeTip(ByVal hdlTip As Short, ByVal atualTip As Integer, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                   ByRef totalTitsInTip As Integer) As String
            Dim tip As TipRec = readTip(hdlTip, atualTip)
            firstTit = tip.firstTit
            lastTit = tip.lastTit
            totalTitsInTip = tip.count
            Return clean(tip.nome)
        End Function

        Public Function strNomeTit(ByRef lenRtf As Integer, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal atualTit As Integer,
                                   ByRef nextTit As Integer, ByRef backTit As Integer, ByRef rtf As String, ByRef data As String,
                                   ByRef numTitInTits As Integer, ByRef stopCmd As Boolean) As String
            Dim rec As TitRec(Of TExt)
            strNomeTit = nomeTitCore(lenRtf, hdlTit, hdlRtf, atualTit, nextTit, backTit, rtf, data, numTitInTits, rec)
            stopCmd = False
        End Function

        ''' <summary>
        ''' Reads title atualTit; rec returns the whole record.
        ''' </summary>
        Protected Function nomeTitCore(ByRef lenRtf As Integer, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal atualTit As Integer,
                                       ByRef nextTit As Integer, ByRef backTit As Integer, ByRef rtf As String, ByRef data As String,
                                       ByRef numTitInTits As Integer, ByRef rec As TitRec(Of TExt)) As String
            rec = readTit(hdlTit, atualTit)
            Dim c As TitCore = rec.core
            lenRtf = c.lenRtf
            nextTit = c.nextTit
            backTit = c.backTit
            rtf = readRtf(hdlRtf, c)
            data = clean(c.data)
            numTitInTits = c.numTitInTits
            Return clean(c.nome)
        End Function

        Public Sub upDateRecord(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                ByVal hdlRtf As Short, ByVal atualTip As Integer, ByVal atualTit As Integer, ByVal rtf As String,
                                ByRef lenRtf As Integer, ByRef stopCmd As Boolean)
            upDateCore(tipName, titName, hdlTip, hdlTit, hdlRtf, atualTip, atualTit, rtf, lenRtf, readTit(hdlTit, atualTit))
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Rewrites the Tip name, the title name and the RTF of title atualTit. rec carries the store's own
        ''' fields; the shared ones are taken from the stored record.
        ''' </summary>
        Protected Sub upDateCore(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                 ByVal hdlRtf As Short, ByVal atualTip As Integer, ByVal atualTit As Integer, ByVal rtf As String,
                                 ByRef lenRtf As Integer, ByVal rec As TitRec(Of TExt))
            Dim tip As TipRec = readTip(hdlTip, atualTip)
            tip.nome = tipName
            writeTip(hdlTip, atualTip, tip)
            Dim c As TitCore = readTit(hdlTit, atualTit).core
            c.nome = titName
            putRtf(hdlRtf, rtf, c)
            rec.core = c
            writeTit(hdlTit, atualTit, rec)
            lenRtf = c.lenRtf
        End Sub

        Public Function addNewTipLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                        ByVal hdlRtf As Short, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                        ByRef nextTit As Integer, ByRef backTit As Integer, ByRef totTips As Integer,
                                        ByRef totTits As Integer, ByRef atualTip As Integer, ByRef atualTit As Integer,
                                        ByVal rtf As String, ByVal data As String, ByRef stopCmd As Boolean) As Integer
            addNewTipLenDoc = addTipCore(tipName, titName, hdlTip, hdlTit, hdlRtf, firstTit, lastTit, nextTit, backTit, totTips,
                                         totTits, atualTip, atualTit, rtf, data, New TitRec(Of TExt))
            stopCmd = False
        End Function

        ''' <summary>
        ''' Appends Tip totTips+1 holding one new title totTits+1 (rec carries the store's own fields) and
        ''' points atualTip/atualTit at them. Returns the RTF length.
        ''' </summary>
        Protected Function addTipCore(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                      ByVal hdlRtf As Short, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                      ByRef nextTit As Integer, ByRef backTit As Integer, ByRef totTips As Integer,
                                      ByRef totTits As Integer, ByRef atualTip As Integer, ByRef atualTit As Integer,
                                      ByVal rtf As String, ByVal data As String, ByVal rec As TitRec(Of TExt)) As Integer
            Dim c As New TitCore With {.nome = titName, .data = data, .numTitInTits = 1}
            putRtf(hdlRtf, rtf, c)
            rec.core = c
            totTits += 1
            writeTit(hdlTit, totTits, rec)
            totTips += 1
            writeTip(hdlTip, totTips, New TipRec With {.nome = tipName, .firstTit = totTits, .lastTit = totTits, .count = 1})
            atualTip = totTips
            atualTit = totTits
            firstTit = totTits
            lastTit = totTits
            nextTit = 0
            backTit = 0
            Return c.lenRtf
        End Function

        Public Function addNewTitLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                        ByVal hdlRtf As Short, ByRef lastTit As Integer, ByRef nextTit As Integer,
                                        ByRef backTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer,
                                        ByRef atualTit As Integer, ByVal rtf As String, ByVal data As String,
                                        ByRef numTitInTits As Integer, ByRef totalTitsInTip As Integer, ByRef stopCmd As Boolean) As Integer
            addNewTitLenDoc = addTitCore(tipName, titName, hdlTip, hdlTit, hdlRtf, lastTit, nextTit, backTit, totTits, atualTip,
                                         atualTit, rtf, data, numTitInTits, totalTitsInTip, New TitRec(Of TExt))
            stopCmd = False
        End Function

        ''' <summary>
        ''' Appends title totTits+1 (rec carries the store's own fields) after the last title of Tip atualTip,
        ''' stores tipName, and points atualTit at the new title. Returns the RTF length.
        ''' </summary>
        Protected Function addTitCore(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                      ByVal hdlRtf As Short, ByRef lastTit As Integer, ByRef nextTit As Integer,
                                      ByRef backTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer,
                                      ByRef atualTit As Integer, ByVal rtf As String, ByVal data As String,
                                      ByRef numTitInTits As Integer, ByRef totalTitsInTip As Integer, ByVal rec As TitRec(Of TExt)) As Integer
            Dim tip As TipRec = readTip(hdlTip, atualTip)
            Dim n As Integer = totTits + 1
            Dim c As New TitCore With {.nome = titName, .data = data, .backTit = tip.lastTit, .numTitInTits = tip.count + 1}
            putRtf(hdlRtf, rtf, c)
            rec.core = c
            writeTit(hdlTit, n, rec)
            If tip.lastTit > 0 Then
                Dim antes As TitRec(Of TExt) = readTit(hdlTit, tip.lastTit)
                Dim ca As TitCore = antes.core
                ca.nextTit = n
                antes.core = ca
                writeTit(hdlTit, tip.lastTit, antes)
            Else
                tip.firstTit = n
            End If
            tip.nome = tipName
            tip.lastTit = n
            tip.count += 1
            writeTip(hdlTip, atualTip, tip)
            totTits = n
            atualTit = n
            lastTit = n
            nextTit = 0
            backTit = c.backTit
            numTitInTits = tip.count
            totalTitsInTip = tip.count
            Return c.lenRtf
        End Function

#End Region

#Region " Search "

        Public Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer,
                                       ByRef atualTit As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                       ByVal totTips As Integer, ByVal totTits As Integer, ByRef firstTit As Integer,
                                       ByRef lastTit As Integer, ByRef nextTit As Integer, ByRef backTit As Integer,
                                       ByRef tipName As String, ByRef titName As String, ByRef rtf As String,
                                       ByRef totalTitsInTip As Integer, ByRef lenRtf As Integer, ByVal indexSch As Byte,
                                       ByRef data As String, ByRef numTitInTits As Integer, ByRef recNo As String,
                                       ByRef stopCmd As Boolean) As Integer
            Dim rec As TitRec(Of TExt)
            searchFirstPos = searchCore(strSearch, yForward, atualTip, atualTit, hdlTip, hdlTit, hdlRtf, totTips, totTits, firstTit,
                                        lastTit, nextTit, backTit, tipName, titName, rtf, totalTitsInTip, lenRtf, indexSch, data,
                                        numTitInTits, recNo, rec)
            stopCmd = False
        End Function

        ''' <summary>
        ''' Looks for strSearch (case ignored) in the field indexSch (0 Tipo, 1 Título, 2 Texto, 3 Data,
        ''' 4 Registro) of each title, in the order the Tips and their chains are shown, starting after
        ''' (yForward) or before the current title and coming round to it last. Returns -1 when nothing
        ''' matches (outputs untouched), else the 1-based position in the field, with every output (and rec)
        ''' describing the title found.
        ''' </summary>
        Protected Function searchCore(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer,
                                      ByRef atualTit As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                      ByVal totTips As Integer, ByVal totTits As Integer, ByRef firstTit As Integer,
                                      ByRef lastTit As Integer, ByRef nextTit As Integer, ByRef backTit As Integer,
                                      ByRef tipName As String, ByRef titName As String, ByRef rtf As String,
                                      ByRef totalTitsInTip As Integer, ByRef lenRtf As Integer, ByVal indexSch As Byte,
                                      ByRef data As String, ByRef numTitInTits As Integer, ByRef recNo As String,
                                      ByRef rec As TitRec(Of TExt)) As Integer
            Dim ordem As New List(Of Integer())     ' {tip, tit} in the order shown
            Dim atual As Integer = 0
            For t As Integer = 1 To totTips
                Dim tip As TipRec = readTip(hdlTip, t)
                Dim n As Integer = tip.firstTit
                For i As Integer = 1 To tip.count
                    If n < 1 OrElse n > totTits Then Exit For
                    If t = atualTip AndAlso n = atualTit Then atual = ordem.Count
                    ordem.Add(New Integer() {t, n})
                    n = readTit(hdlTit, n).core.nextTit
                Next
            Next
            If ordem.Count = 0 Then Return -1
            Dim passo As Integer = If(yForward, 1, -1)
            Using caixa As New RichTextBox
                For k As Integer = 1 To ordem.Count
                    Dim idx As Integer = ((atual + passo * k) Mod ordem.Count + ordem.Count) Mod ordem.Count
                    Dim t As Integer = ordem(idx)(0)
                    Dim n As Integer = ordem(idx)(1)
                    Dim tip As TipRec = readTip(hdlTip, t)
                    Dim r As TitRec(Of TExt) = readTit(hdlTit, n)
                    Dim campo As String = searchText(indexSch, n, tip, r, hdlRtf, caixa)
                    Dim pos As Integer = InStr(1, campo, strSearch, CompareMethod.Text)
                    If pos > 0 Then
                        rec = r
                        atualTip = t
                        atualTit = n
                        firstTit = tip.firstTit
                        lastTit = tip.lastTit
                        totalTitsInTip = tip.count
                        tipName = clean(tip.nome)
                        titName = nomeTitCore(lenRtf, hdlTit, hdlRtf, n, nextTit, backTit, rtf, data, numTitInTits, r)
                        recNo = CStr(n)
                        Return pos
                    End If
                Next
            End Using
            Return -1
        End Function

        ''' <summary>
        ''' The text searched for indexSch in title n (rec) of Tip tip. caixa turns the RTF into plain text.
        ''' </summary>
        Protected Overridable Function searchText(ByVal indexSch As Byte, ByVal n As Integer, ByVal tip As TipRec, ByVal rec As TitRec(Of TExt),
                                                  ByVal hdlRtf As Short, ByVal caixa As RichTextBox) As String
            Select Case indexSch
                Case 0 : Return clean(tip.nome)
                Case 1 : Return clean(rec.core.nome)
                Case 2
                    Try
                        caixa.Rtf = readRtf(hdlRtf, rec.core)
                        Return caixa.Text
                    Catch ex As Exception
                        Return ""
                    End Try
                Case 3 : Return clean(rec.core.data)
                Case 4 : Return CStr(n)
            End Select
            Return ""
        End Function

#End Region

#Region " Lists (combos) "

        Public Function displayTip(ByVal hdlTip As Short, ByVal n As Integer) As String
            Return clean(readTip(hdlTip, n).nome)
        End Function

        ''' <summary>
        ''' Name of the first title of Tip tip; count, first and last of the Tip; cursor = the title after it.
        ''' </summary>
        Public Function displayFirstTit(ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal tip As Integer, ByRef count As Integer,
                                        ByRef first As Integer, ByRef cursor As Integer, ByRef last As Integer) As String
            Dim t As TipRec = readTip(hdlTip, tip)
            count = t.count
            first = t.firstTit
            last = t.lastTit
            cursor = first
            Return displayTit(hdlTit, cursor)
        End Function

        ''' <summary>
        ''' Name of title cursor; cursor moves to its nextTit.
        ''' </summary>
        Public Function displayTit(ByVal hdlTit As Short, ByRef cursor As Integer) As String
            Dim c As TitCore = readTit(hdlTit, cursor).core
            cursor = c.nextTit
            Return clean(c.nome)
        End Function

        ''' <summary>
        ''' Name of pageFirst (cursor = the title after it), re-reading first, last and count of Tip tip.
        ''' </summary>
        Public Function displayRefreshTit(ByVal hdlTit As Short, ByVal pageFirst As Integer, ByRef cursor As Integer,
                                          ByVal hdlTip As Short, ByVal tip As Integer, ByRef first As Integer,
                                          ByRef last As Integer, ByRef count As Integer) As String
            Dim t As TipRec = readTip(hdlTip, tip)
            first = t.firstTit
            last = t.lastTit
            count = t.count
            cursor = pageFirst
            Return displayTit(hdlTit, cursor)
        End Function

        ''' <summary>
        ''' Steps the title list back one page of 50, from the first page to the last (as UpTips does for
        ''' Tips). cursor (and the result) = the first title of the new page.
        ''' </summary>
        Public Function btnUp_indexBack(ByVal hdlTit As Short, ByRef totalTitsVisiveis As Integer, ByRef firstTitVisivel As Integer,
                                        ByRef cursor As Integer, ByVal count As Integer, ByVal pageFirst As Integer,
                                        ByVal last As Integer) As Integer
            Dim passos As Integer
            firstTitVisivel = totalTitsVisiveis - 100
            totalTitsVisiveis -= 50
            If totalTitsVisiveis < 1 Then
                firstTitVisivel = count - count Mod 50
                totalTitsVisiveis = firstTitVisivel + 50
                If firstTitVisivel = count Then
                    totalTitsVisiveis -= 50
                    firstTitVisivel -= 50
                End If
                cursor = last
                passos = count - firstTitVisivel - 1
            Else
                cursor = pageFirst
                passos = 50
            End If
            For i As Integer = 1 To passos
                cursor = readTit(hdlTit, cursor).core.backTit
            Next
            Return cursor
        End Function

        ''' <summary>
        ''' Absolute number of the title in row row (1-based) of the page that starts at pageFirst.
        ''' </summary>
        Public Function atualTit_SelectedIndex(ByVal hdlTit As Short, ByVal atualTitCBO As Integer, ByVal cursor As Integer,
                                               ByVal count As Integer, ByVal row As Integer, ByVal pageFirst As Integer,
                                               ByVal totalTitsVisiveis As Integer) As Integer
            Dim n As Integer = pageFirst
            For i As Integer = 2 To row
                n = readTit(hdlTit, n).core.nextTit
            Next
            Return n
        End Function

#End Region

#Region " Sort "

        Public Sub sortTips(ByVal hdlTip As Short, ByVal totTips As Integer, ByRef stopCmd As Boolean)
            Dim tips As New List(Of TipRec)
            For t As Integer = 1 To totTips
                tips.Add(readTip(hdlTip, t))
            Next
            Dim ordem As List(Of TipRec) = tips.OrderBy(Function(x) clean(x.nome), StringComparer.CurrentCultureIgnoreCase).ToList()
            For t As Integer = 1 To totTips
                writeTip(hdlTip, t, ordem(t - 1))
            Next
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Sorts the titles of one Tip A→Z by moving the records' contents along the chain; the chain and the
        ''' Tip record stay as they are.
        ''' </summary>
        Public Sub sortTits(ByVal hdlTit As Short, ByVal totalTitsInTip As Integer, ByVal firstTit As Integer, ByRef stopCmd As Boolean)
            Dim nums As New List(Of Integer)
            Dim recs As New List(Of TitRec(Of TExt))
            Dim n As Integer = firstTit
            For i As Integer = 1 To totalTitsInTip
                If n < 1 Then Exit For
                Dim r As TitRec(Of TExt) = readTit(hdlTit, n)
                nums.Add(n)
                recs.Add(r)
                n = r.core.nextTit
            Next
            Dim ordem As List(Of TitRec(Of TExt)) = recs.OrderBy(Function(x) clean(x.core.nome), StringComparer.CurrentCultureIgnoreCase).ToList()
            For i As Integer = 0 To nums.Count - 1
                Dim r As TitRec(Of TExt) = ordem(i)
                Dim c As TitCore = r.core
                Dim lugar As TitCore = recs(i).core
                c.nextTit = lugar.nextTit
                c.backTit = lugar.backTit
                c.numTitInTits = lugar.numTitInTits
                r.core = c
                writeTit(hdlTit, nums(i), r)
            Next
            stopCmd = False
        End Sub

#End Region

#Region " Defrag, export, import "

        ''' <summary>
        ''' Rewrites the store in path: the RTF file compacted. With ynRemoverRec, untitled Tips (with all
        ''' their titles) and untitled titles are dropped and the titles renumbered; a Tip left without
        ''' titles keeps its first one, and a store left empty gets one blank Tip. The files are reopened:
        ''' the handles change.
        ''' </summary>
        Public Sub totalTipsDefrag(ByVal path As String, ByRef hdlTip As Short, ByRef hdlTit As Short, ByRef hdlRtf As Short,
                                   ByRef totTips As Integer, ByRef totTits As Integer, ByVal ynRemoverRec As Boolean,
                                   ByRef stopCmd As Boolean)
            Dim novo As String = path & prefixo & "Defrag\"
            If IO.Directory.Exists(novo) Then IO.Directory.Delete(novo, True)
            IO.Directory.CreateDirectory(novo)
            Dim hTip, hTit, hRtf As Short
            Dim nTips, nTits As Integer
            openSet(novo, hTip, hTit, hRtf)
            If ynRemoverRec Then
                For t As Integer = 1 To totTips
                    Dim tip As TipRec = readTip(hdlTip, t)
                    If clean(tip.nome) <> "" Then copyTip(tip, hdlTit, hdlRtf, hTip, hTit, hRtf, nTips, nTits, True)
                Next
                If nTips = 0 Then seedBlank(hTip, hTit, nTips, nTits)
            Else
                For t As Integer = 1 To totTips
                    writeTip(hTip, t, readTip(hdlTip, t))
                Next
                For n As Integer = 1 To totTits
                    Dim r As TitRec(Of TExt) = readTit(hdlTit, n)
                    Dim c As TitCore = r.core
                    Dim rtf As String = readRtf(hdlRtf, c)
                    c.lenRtf = 0
                    putRtf(hRtf, rtf, c)
                    r.core = c
                    writeTit(hTit, n, r)
                Next
                nTips = totTips
                nTits = totTits
            End If
            closeFiles(hTip, hTit, hRtf)
            closeFiles(hdlTip, hdlTit, hdlRtf)
            For Each parte As String In {"Tips", "Tits", "Rtfs"}
                IO.File.Delete(path & prefixo & parte)
                IO.File.Move(novo & prefixo & parte, path & prefixo & parte)
            Next
            IO.Directory.Delete(novo, True)
            openStore(path, hdlTip, hdlTit, hdlRtf, totTips, totTits)
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Appends Tip tip (read from the files hdlTit/hdlRtf) with its chain to the files hTip/hTit/hRtf,
        ''' whose totals are nTips/nTits. With soTitulados, untitled titles are left out (all but the first
        ''' when none has a name).
        ''' </summary>
        Private Sub copyTip(ByVal tip As TipRec, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal hTip As Short, ByVal hTit As Short,
                            ByVal hRtf As Short, ByRef nTips As Integer, ByRef nTits As Integer, ByVal soTitulados As Boolean)
            Dim recs As New List(Of TitRec(Of TExt))
            Dim n As Integer = tip.firstTit
            For i As Integer = 1 To tip.count
                If n < 1 Then Exit For
                Dim r As TitRec(Of TExt) = readTit(hdlTit, n)
                If Not soTitulados OrElse clean(r.core.nome) <> "" OrElse (i = tip.count AndAlso recs.Count = 0) Then recs.Add(r)
                n = r.core.nextTit
            Next
            Dim novo As New TipRec With {.nome = tip.nome, .count = recs.Count}
            For i As Integer = 0 To recs.Count - 1
                Dim r As TitRec(Of TExt) = recs(i)
                Dim c As TitCore = r.core
                Dim rtf As String = readRtf(hdlRtf, c)
                c.lenRtf = 0
                putRtf(hRtf, rtf, c)
                c.numTitInTits = i + 1
                c.backTit = If(i = 0, 0, nTits)
                c.nextTit = If(i = recs.Count - 1, 0, nTits + 2)
                r.core = c
                nTits += 1
                writeTit(hTit, nTits, r)
                If i = 0 Then novo.firstTit = nTits
                novo.lastTit = nTits
            Next
            nTips += 1
            writeTip(hTip, nTips, novo)
        End Sub

        ''' <summary>
        ''' Writes Tip atualTip with its titles as a store of its own in folder (created; files of the same
        ''' names replaced).
        ''' </summary>
        Public Sub doExportar(ByVal folder As String, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                              ByVal atualTip As Integer)
            IO.Directory.CreateDirectory(folder)
            For Each parte As String In {"Tips", "Tits", "Rtfs"}
                IO.File.Delete(folder & prefixo & parte)
            Next
            Dim hTip, hTit, hRtf As Short
            Dim nTips, nTits As Integer
            openSet(folder, hTip, hTit, hRtf)
            copyTip(readTip(hdlTip, atualTip), hdlTit, hdlRtf, hTip, hTit, hRtf, nTips, nTits, False)
            closeFiles(hTip, hTit, hRtf)
        End Sub

        ''' <summary>
        ''' Appends every Tip of the store in folder (as doExportar writes it) to the open store. True when a
        ''' Tip was added; a missing store throws.
        ''' </summary>
        Public Function ynImportar(ByVal folder As String, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                   ByRef totTips As Integer, ByRef totTits As Integer) As Boolean
            If Not IO.File.Exists(folder & prefixo & "Tips") Then Throw New IO.FileNotFoundException(folder & prefixo & "Tips")
            Dim hTip, hTit, hRtf As Short
            Dim nTips, nTits As Integer
            openStore(folder, hTip, hTit, hRtf, nTips, nTits)
            Try
                For t As Integer = 1 To nTips
                    copyTip(readTip(hTip, t), hTit, hRtf, hdlTip, hdlTit, hdlRtf, totTips, totTits, False)
                Next
            Finally
                closeFiles(hTip, hTit, hRtf)
            End Try
            Return nTips > 0
        End Function

#End Region

    End Class

End Namespace
