Namespace Global.GreatMark

    ''' <summary>
    ''' The Ilustrados title fields: the title's chain of pictures (records of bdIluPics) and its length.
    ''' </summary>
    Public Structure IluExt
        Public FirstPic As Integer
        Public LastPic As Integer
        Public numPicsInTit As Integer
    End Structure

    ''' <summary>
    ''' A picture record of bdIluPics: its legend, the legend's date and its place in its title's chain
    ''' (numPic, from 1). At both ends of a chain the link points to the picture itself. The picture is the
    ''' file path &amp; record number &amp; ".jpg".
    ''' </summary>
    Public Structure PicRec
        <VBFixedString(129)> Public legenda As String
        <VBFixedString(30)> Public data As String
        Public NextPic As Integer
        Public BackPic As Integer
        Public numPic As Integer
    End Structure

    ''' <summary>
    ''' The Ilustrados store (doIlu): the Documentos store whose titles hold a chain of pictures, files
    ''' bdIluTips, bdIluTits, bdIluRtfs and bdIluPics in udtIlu.path.
    ''' </summary>
    Public Class cIlus
        Inherits TipTitStore(Of IluExt)

        ' The search kinds 5 (legend) and 6 (legend date) look in the pictures: searchFirstPos keeps what it
        ' looks for here, and searchText the picture found.
        Private procura As String
        Private hdlPicSch As Short
        Private picAchada As Integer

        Public Sub New()
            MyBase.New("bdIlu")
        End Sub

        ''' <summary>
        ''' Opens the store and bdIluPics; a new store's blank title gets one blank picture.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As Global.DalvoVex.typIlus)
            openStore(udt.path, udt.hdlTip, udt.hdlTit, udt.hdlRtf, udt.totTips, udt.totTits)
            udt.hdlPic = CShort(FreeFile())
            FileOpen(udt.hdlPic, udt.path & "bdIluPics", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New PicRec))
            udt.totalPics = CInt(LOF(udt.hdlPic) \ Len(New PicRec))
            If udt.totalPics = 0 Then
                Dim rec As TitRec(Of IluExt) = readTit(udt.hdlTit, 1)
                rec.ext = novaCadeiaPic(udt.hdlPic, udt.totalPics, "", CStr(Date.Now))
                writeTit(udt.hdlTit, 1, rec)
            End If
        End Sub

        Public Overloads Sub closeFiles(ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal hdlPic As Short)
            closeFiles(hdlTip, hdlTit, hdlRtf)
            FileClose(hdlPic)
        End Sub

        Private Function readPic(ByVal hdlPic As Short, ByVal n As Integer) As PicRec
            Dim pic As New PicRec
            FileGet(hdlPic, pic, n)
            Return pic
        End Function

        ''' <summary>
        ''' Appends picture totalPics+1, alone in a new title's chain; returns the title's fields.
        ''' </summary>
        Private Function novaCadeiaPic(ByVal hdlPic As Short, ByRef totalPics As Integer, ByVal legenda As String, ByVal dataLegenda As String) As IluExt
            totalPics += 1
            FilePut(hdlPic, New PicRec With {.legenda = legenda, .data = dataLegenda, .NextPic = totalPics, .BackPic = totalPics, .numPic = 1}, totalPics)
            Return New IluExt With {.FirstPic = totalPics, .LastPic = totalPics, .numPicsInTit = 1}
        End Function

        Public Overloads Function strNomeTit(ByRef lenRtf As Integer, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal atualTit As Integer,
                                             ByRef nextTit As Integer, ByRef backTit As Integer, ByRef rtf As String, ByRef data As String,
                                             ByRef numTitInTits As Integer, ByRef FirstPic As Integer, ByRef LastPic As Integer,
                                             ByRef numPicsInTit As Integer, ByRef stopCmd As Boolean) As String
            Dim rec As TitRec(Of IluExt)
            strNomeTit = nomeTitCore(lenRtf, hdlTit, hdlRtf, atualTit, nextTit, backTit, rtf, data, numTitInTits, rec)
            FirstPic = rec.ext.FirstPic
            LastPic = rec.ext.LastPic
            numPicsInTit = rec.ext.numPicsInTit
            stopCmd = False
        End Function

        ''' <summary>
        ''' Legend of picture atualPic, with its links, its place in the title and its date.
        ''' </summary>
        Public Function legendaPic(ByVal atualPic As Integer, ByVal hdlPic As Short, ByRef NextPic As Integer, ByRef BackPic As Integer,
                                   ByRef numPic As Integer, ByRef dataLegenda As String) As String
            Dim pic As PicRec = readPic(hdlPic, atualPic)
            NextPic = pic.NextPic
            BackPic = pic.BackPic
            numPic = pic.numPic
            dataLegenda = clean(pic.data)
            Return clean(pic.legenda)
        End Function

        Public Sub atualizarPics(ByVal legenda As String, ByVal hdlPic As Short, ByVal atualPic As Integer)
            Dim pic As PicRec = readPic(hdlPic, atualPic)
            pic.legenda = legenda
            FilePut(hdlPic, pic, atualPic)
        End Sub

        ''' <summary>
        ''' Appends picture totalPics+1 after the last picture of title atualTit and makes it the current one.
        ''' </summary>
        Public Sub newTotalPics(ByVal legenda As String, ByVal hdlTit As Short, ByVal hdlPic As Short, ByVal atualTit As Integer,
                                ByRef atualPic As Integer, ByRef totalPics As Integer, ByRef LastPic As Integer, ByRef NextPic As Integer,
                                ByRef BackPic As Integer, ByRef numPic As Integer, ByVal dataLegenda As String, ByRef numPicsInTit As Integer)
            Dim rec As TitRec(Of IluExt) = readTit(hdlTit, atualTit)
            Dim x As IluExt = rec.ext
            Dim n As Integer = totalPics + 1
            Dim antes As PicRec = readPic(hdlPic, x.LastPic)
            FilePut(hdlPic, New PicRec With {.legenda = legenda, .data = dataLegenda, .NextPic = n, .BackPic = x.LastPic, .numPic = antes.numPic + 1}, n)
            antes.NextPic = n
            FilePut(hdlPic, antes, x.LastPic)
            x.LastPic = n
            x.numPicsInTit += 1
            rec.ext = x
            writeTit(hdlTit, atualTit, rec)
            totalPics = n
            atualPic = n
            BackPic = LastPic
            LastPic = n
            NextPic = n
            numPic = antes.numPic + 1
            numPicsInTit = x.numPicsInTit
        End Sub

        ''' <summary>
        ''' A new Tip with one title holding one picture (legenda); atualPic is that picture.
        ''' </summary>
        Public Overloads Function addNewTipLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                                  ByRef nextTit As Integer, ByRef backTit As Integer, ByRef totTips As Integer,
                                                  ByRef totTits As Integer, ByRef atualTip As Integer, ByRef atualTit As Integer,
                                                  ByVal rtf As String, ByVal data As String, ByVal hdlPic As Short, ByRef atualPic As Integer,
                                                  ByVal legenda As String, ByRef totalPics As Integer, ByRef FirstPic As Integer,
                                                  ByRef LastPic As Integer, ByRef NextPic As Integer, ByRef BackPic As Integer,
                                                  ByVal dataLegenda As String, ByRef stopCmd As Boolean) As Integer
            Dim rec As New TitRec(Of IluExt) With {.ext = novaCadeiaPic(hdlPic, totalPics, legenda, dataLegenda)}
            addNewTipLenDoc = addTipCore(tipName, titName, hdlTip, hdlTit, hdlRtf, firstTit, lastTit, nextTit, backTit, totTips,
                                         totTits, atualTip, atualTit, rtf, data, rec)
            atualPic = totalPics : FirstPic = totalPics : LastPic = totalPics : NextPic = totalPics : BackPic = totalPics
            stopCmd = False
        End Function

        ''' <summary>
        ''' A new title holding one picture (legenda) after the last title of Tip atualTip; atualPic is that picture.
        ''' </summary>
        Public Overloads Function addNewTitLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef lastTit As Integer, ByRef nextTit As Integer,
                                                  ByRef backTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer,
                                                  ByRef atualTit As Integer, ByVal rtf As String, ByVal data As String,
                                                  ByRef numTitInTits As Integer, ByVal hdlPic As Short, ByRef atualPic As Integer,
                                                  ByVal legenda As String, ByRef totalPics As Integer, ByRef FirstPic As Integer,
                                                  ByRef LastPic As Integer, ByRef NextPic As Integer, ByRef BackPic As Integer,
                                                  ByVal dataLegenda As String, ByRef totalTitsInTip As Integer, ByRef numPicsInTit As Integer,
                                                  ByRef stopCmd As Boolean) As Integer
            Dim rec As New TitRec(Of IluExt) With {.ext = novaCadeiaPic(hdlPic, totalPics, legenda, dataLegenda)}
            addNewTitLenDoc = addTitCore(tipName, titName, hdlTip, hdlTit, hdlRtf, lastTit, nextTit, backTit, totTits, atualTip,
                                         atualTit, rtf, data, numTitInTits, totalTitsInTip, rec)
            atualPic = totalPics : FirstPic = totalPics : LastPic = totalPics : NextPic = totalPics : BackPic = totalPics
            numPicsInTit = 1
            stopCmd = False
        End Function

        ''' <summary>
        ''' The Documentos search, with the kinds 5 (Legenda) and 6 (data da Legenda) looking in the title's
        ''' pictures: atualPic is then the picture found, else the title's first picture.
        ''' </summary>
        Public Overloads Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer,
                                                 ByRef atualTit As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                                 ByVal totTips As Integer, ByVal totTits As Integer, ByRef firstTit As Integer,
                                                 ByRef lastTit As Integer, ByRef nextTit As Integer, ByRef backTit As Integer,
                                                 ByRef tipName As String, ByRef titName As String, ByRef rtf As String,
                                                 ByRef totalTitsInTip As Integer, ByRef lenRtf As Integer, ByVal indexSch As Byte,
                                                 ByRef data As String, ByRef numTitInTits As Integer, ByRef FirstPic As Integer,
                                                 ByRef LastPic As Integer, ByRef numPicsInTit As Integer, ByVal hdlPic As Short,
                                                 ByRef atualPic As Integer, ByRef recNo As String, ByRef stopCmd As Boolean) As Integer
            Dim rec As TitRec(Of IluExt)
            procura = strSearch
            hdlPicSch = hdlPic
            searchFirstPos = searchCore(strSearch, yForward, atualTip, atualTit, hdlTip, hdlTit, hdlRtf, totTips, totTits, firstTit,
                                        lastTit, nextTit, backTit, tipName, titName, rtf, totalTitsInTip, lenRtf, indexSch, data,
                                        numTitInTits, recNo, rec)
            If searchFirstPos > 0 Then
                FirstPic = rec.ext.FirstPic
                LastPic = rec.ext.LastPic
                numPicsInTit = rec.ext.numPicsInTit
                atualPic = If(indexSch = 5 OrElse indexSch = 6, picAchada, FirstPic)
            End If
            stopCmd = False
        End Function

        ''' <summary>
        ''' Kinds 5 and 6: the legend (or its date) of the first picture of the title that holds the text.
        ''' </summary>
        Protected Overrides Function searchText(ByVal indexSch As Byte, ByVal n As Integer, ByVal tip As TipRec, ByVal rec As TitRec(Of IluExt),
                                                ByVal hdlRtf As Short, ByVal caixa As RichTextBox) As String
            If indexSch <> 5 AndAlso indexSch <> 6 Then Return MyBase.searchText(indexSch, n, tip, rec, hdlRtf, caixa)
            Dim p As Integer = rec.ext.FirstPic
            For i As Integer = 1 To rec.ext.numPicsInTit
                If p < 1 Then Exit For
                Dim pic As PicRec = readPic(hdlPicSch, p)
                Dim campo As String = clean(If(indexSch = 5, pic.legenda, pic.data))
                If InStr(1, campo, procura, CompareMethod.Text) > 0 Then
                    picAchada = p
                    Return campo
                End If
                If pic.NextPic = p Then Exit For
                p = pic.NextPic
            Next
            Return ""
        End Function

        ''' <summary>
        ''' The compacting defrag of Documentos: title numbers, and so the pictures, stay as they are.
        ''' </summary>
        Public Overloads Sub totalTipsDefrag(ByVal path As String, ByRef hdlTip As Short, ByRef hdlTit As Short, ByRef hdlRtf As Short,
                                             ByRef totTips As Integer, ByRef totTits As Integer, ByRef stopCmd As Boolean)
            totalTipsDefrag(path, hdlTip, hdlTit, hdlRtf, totTips, totTits, False, stopCmd)
        End Sub

    End Class

End Namespace
