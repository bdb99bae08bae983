Namespace Global.GreatMark

    ''' <summary>
    ''' The store shared by Abreviaturas (csAbr) and Expressões (csExp): numbered records 1..totTips,
    ''' each with a title, an RTF text and a date, and no Tit level. The two differ only in the file
    ''' prefix. The records are in the random-access file prefix &amp; "Tips"; the RTF texts are one
    ''' after another in the binary file prefix &amp; "Rtfs", each record holding its own offset and
    ''' length, so a record can be moved (sortTips) without touching the texts. A longer text is
    ''' written at the end of the file and leaves a gap that defragTotalTits takes out.
    ''' </summary>
    Public Class _csAbrExp

        ''' <summary>
        ''' One record. The title holds the wider of the two forms' TextTit (mExp 129, mAbr 23) and
        ''' the date the MDI dataRec box (16). posRtf is 1-based in the Rtfs file; lenRtf is in bytes.
        ''' </summary>
        Private Structure recTip
            <VBFixedString(129)> Public tit As String
            Public posRtf As Integer
            Public lenRtf As Integer
            <VBFixedString(16)> Public dataRec As String
        End Structure

        Private ReadOnly strPrefix As String
        Private ReadOnly lenRec As Integer = Len(New recTip)

        Protected Sub New(ByVal prefix As String)
            strPrefix = prefix
        End Sub

        ''' <summary>
        ''' Opens the two files in path (creating them when missing) and sets the handles and the
        ''' number of records. A new store gets one blank record.
        ''' </summary>
        Protected Sub openStore(ByVal path As String, ByRef hdlTip As Short, ByRef hdlRtf As Short, ByRef totTips As Integer)
            hdlTip = CShort(FreeFile())
            FileOpen(hdlTip, path & strPrefix & "Tips", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, lenRec)
            hdlRtf = CShort(FreeFile())
            FileOpen(hdlRtf, path & strPrefix & "Rtfs", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)
            totTips = CInt(LOF(hdlTip) \ lenRec)
            If totTips = 0 Then
                putRec(hdlTip, 1, String.Empty, 1, 0, CStr(Date.Now))
                totTips = 1
            End If
        End Sub

        ''' <summary>
        ''' Title of record atualTip; its RTF text, length and date come back ByRef. A number outside
        ''' the store gives an empty record.
        ''' </summary>
        Public Function readTit(ByRef lenRtf As Integer, ByVal hdlTip As Short, ByVal hdlRtf As Short, ByVal atualTip As Integer,
                                ByRef strRtf As String, ByRef dataRec As String, ByRef stopCmd As Boolean) As String
            Dim strTit As String = String.Empty
            lenRtf = 0 : strRtf = String.Empty : dataRec = String.Empty
            If atualTip >= 1 AndAlso atualTip <= LOF(hdlTip) \ lenRec Then
                Dim rec As recTip = getRec(hdlTip, atualTip)
                strTit = trimFixed(rec.tit)
                strRtf = getRtf(hdlRtf, rec)
                lenRtf = rec.lenRtf
                dataRec = trimFixed(rec.dataRec)
            End If
            stopCmd = False
            Return strTit
        End Function

        ''' <summary>
        ''' Appends a record after the last one; it becomes atualTip and totTips grows by one.
        ''' Returns the length of the stored RTF.
        ''' </summary>
        Public Function addNewTitLenDoc(ByVal strTit As String, ByVal hdlTip As Short, ByVal hdlRtf As Short, ByRef atualTip As Integer,
                                        ByVal strRtf As String, ByVal dataRec As String, ByRef totTips As Integer, ByRef stopCmd As Boolean) As Integer
            Dim bRtf() As Byte = toBytes(strRtf)
            Dim posRtf As Integer = putRtf(hdlRtf, bRtf, 0)
            totTips += 1
            atualTip = totTips
            putRec(hdlTip, atualTip, strTit, posRtf, bRtf.Length, dataRec)
            stopCmd = False
            Return bRtf.Length
        End Function

        ''' <summary>
        ''' Overwrites title and RTF of record atualTip; its date stays. An RTF that fits in the old
        ''' place is written there, a longer one at the end of the file. lenRtf comes back as the new
        ''' length.
        ''' </summary>
        Public Sub atualizarRecord(ByVal strTit As String, ByVal hdlTip As Short, ByVal hdlRtf As Short, ByVal atualTip As Integer,
                                   ByVal strRtf As String, ByRef lenRtf As Integer, ByRef stopCmd As Boolean)
            Dim rec As recTip = getRec(hdlTip, atualTip)
            Dim bRtf() As Byte = toBytes(strRtf)
            Dim posRtf As Integer = rec.posRtf
            If bRtf.Length > rec.lenRtf Then posRtf = 0
            posRtf = putRtf(hdlRtf, bRtf, posRtf)
            putRec(hdlTip, atualTip, strTit, posRtf, bRtf.Length, trimFixed(rec.dataRec))
            lenRtf = bRtf.Length
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Orders records 1..totTips by title, A to Z, ignoring case; equal titles keep their order.
        ''' </summary>
        Public Sub sortTips(ByVal hdlTip As Short, ByVal totTips As Integer, ByRef stopCmd As Boolean)
            Dim recs As New List(Of recTip)
            For n As Integer = 1 To totTips
                recs.Add(getRec(hdlTip, n))
            Next
            Dim idx As Integer = 0
            For Each rec As recTip In recs.OrderBy(Function(r) trimFixed(r.tit), StringComparer.CurrentCultureIgnoreCase)
                idx += 1
                FilePut(hdlTip, rec, idx)
            Next
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Looks for strSearch, ignoring case, in one field of the records (indexSch: 0 title, 1 plain
        ''' text, 2 date, 3 record number), starting after atualTip in the chosen direction and going
        ''' round the store, so the current record is looked at last. On a hit the record is loaded
        ''' into the ByRef arguments and the 1-based position of the match in that field comes back;
        ''' -1 when nothing matches.
        ''' </summary>
        Public Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef lenRtf As Integer, ByVal hdlTip As Short,
                                       ByVal hdlRtf As Short, ByRef atualTip As Integer, ByRef strTit As String, ByRef strRtf As String,
                                       ByRef dataRec As String, ByVal indexSch As Byte, ByVal totTips As Integer, ByRef recNumber As String,
                                       ByRef stopCmd As Boolean) As Integer
            Dim posFind As Integer = -1
            Dim rtbText As New System.Windows.Forms.RichTextBox
            Dim nTip As Integer = atualTip
            For k As Integer = 1 To totTips
                nTip = If(yForward, nTip Mod totTips + 1, (nTip + totTips - 2) Mod totTips + 1)
                Dim rec As recTip = getRec(hdlTip, nTip)
                Dim strField As String
                Select Case indexSch
                    Case 0 : strField = trimFixed(rec.tit)
                    Case 1
                        rtbText.Rtf = getRtf(hdlRtf, rec)
                        strField = rtbText.Text
                    Case 2 : strField = trimFixed(rec.dataRec)
                    Case Else : strField = CStr(nTip)
                End Select
                Dim pos As Integer = InStr(1, strField, strSearch, CompareMethod.Text)
                If pos > 0 Then
                    posFind = pos
                    atualTip = nTip
                    strTit = trimFixed(rec.tit)
                    strRtf = getRtf(hdlRtf, rec)
                    lenRtf = rec.lenRtf
                    dataRec = trimFixed(rec.dataRec)
                    recNumber = CStr(nTip)
                    Exit For
                End If
            Next
            rtbText.Dispose()
            stopCmd = False
            Return posFind
        End Function

        ''' <summary>Title of record idx, for the list.</summary>
        Public Function displayTip(ByVal hdlTip As Short, ByVal idx As Integer) As String
            Return trimFixed(getRec(hdlTip, idx).tit)
        End Function

        ''' <summary>
        ''' Copies the records, and their texts one after another, into new files that then replace
        ''' the old ones, which are reopened: hdlTip, hdlRtf and totTips come back ByRef. With
        ''' ynRemoverRec the records without a title are left out. A store left empty gets one blank
        ''' record, as a new one.
        ''' </summary>
        Public Sub defragTotalTits(ByVal path As String, ByRef hdlTip As Short, ByRef hdlRtf As Short, ByRef totTips As Integer,
                                   ByVal ynRemoverRec As Boolean, ByRef stopCmd As Boolean)
            Dim pathTips As String = path & strPrefix & "Tips"
            Dim pathRtfs As String = path & strPrefix & "Rtfs"
            If IO.File.Exists(pathTips & ".tmp") Then Kill(pathTips & ".tmp")
            If IO.File.Exists(pathRtfs & ".tmp") Then Kill(pathRtfs & ".tmp")
            Dim hdlNewTip As Short = CShort(FreeFile())
            FileOpen(hdlNewTip, pathTips & ".tmp", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, lenRec)
            Dim hdlNewRtf As Short = CShort(FreeFile())
            FileOpen(hdlNewRtf, pathRtfs & ".tmp", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Shared)

            Dim nTip As Integer = 0
            For n As Integer = 1 To totTips
                Dim rec As recTip = getRec(hdlTip, n)
                If ynRemoverRec AndAlso trimFixed(rec.tit) = String.Empty Then Continue For
                Dim bRtf() As Byte = toBytes(getRtf(hdlRtf, rec))
                nTip += 1
                putRec(hdlNewTip, nTip, trimFixed(rec.tit), putRtf(hdlNewRtf, bRtf, 0), bRtf.Length, trimFixed(rec.dataRec))
            Next

            FileClose(hdlNewTip, hdlNewRtf, hdlTip, hdlRtf)
            Kill(pathTips) : Rename(pathTips & ".tmp", pathTips)
            Kill(pathRtfs) : Rename(pathRtfs & ".tmp", pathRtfs)
            openStore(path, hdlTip, hdlRtf, totTips)
            stopCmd = False
        End Sub

        Public Sub closeALLfiles(ByVal hdlTip As Short, ByVal hdlRtf As Short)
            FileClose(hdlTip, hdlRtf)
        End Sub

        Private Function getRec(ByVal hdlTip As Short, ByVal nTip As Integer) As recTip
            Dim rec As recTip
            FileGet(hdlTip, rec, nTip)
            Return rec
        End Function

        Private Sub putRec(ByVal hdlTip As Short, ByVal nTip As Integer, ByVal strTit As String, ByVal posRtf As Integer,
                           ByVal lenRtf As Integer, ByVal dataRec As String)
            Dim rec As recTip
            rec.tit = strTit
            rec.posRtf = posRtf
            rec.lenRtf = lenRtf
            rec.dataRec = dataRec
            FilePut(hdlTip, rec, nTip)
        End Sub

        Private Function getRtf(ByVal hdlRtf As Short, ByVal rec As recTip) As String
            If rec.lenRtf <= 0 Then Return String.Empty
            Dim bRtf(rec.lenRtf - 1) As Byte
            FileGet(hdlRtf, bRtf, rec.posRtf)
            Return Text.Encoding.UTF8.GetString(bRtf)
        End Function

        ''' <summary>Writes the bytes at posRtf, or at the end of the file when posRtf is 0; returns where.</summary>
        Private Function putRtf(ByVal hdlRtf As Short, ByVal bRtf() As Byte, ByVal posRtf As Integer) As Integer
            If posRtf < 1 Then posRtf = CInt(LOF(hdlRtf)) + 1
            If bRtf.Length > 0 Then FilePut(hdlRtf, bRtf, posRtf)
            Return posRtf
        End Function

        Private Shared Function toBytes(ByVal strRtf As String) As Byte()
            Return Text.Encoding.UTF8.GetBytes(If(strRtf, String.Empty))
        End Function

        Private Shared Function trimFixed(ByVal str As String) As String
            Return If(str, String.Empty).TrimEnd(" "c, ChrW(0))
        End Function

    End Class

End Namespace
