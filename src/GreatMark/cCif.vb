Namespace Global.GreatMark

    ''' <summary>
    ''' The Cifrados title field: whether the RTF is stored encrypted.
    ''' </summary>
    Public Structure CifExt
        Public ynCrypt As Boolean
    End Structure

    ''' <summary>
    ''' The Cifrados store (doCif): the Documentos store with a crypt flag per title, files bdCifTips,
    ''' bdCifTits and bdCifRtfs in udtCif.path; also reads and writes the encrypted text files (*.crypt,
    ''' *.CryptPlus).
    ''' </summary>
    Public Class cCif
        Inherits TipTitStore(Of CifExt)

        Public Sub New()
            MyBase.New("bdCif")
        End Sub

        Friend Sub openFiles(ByRef udt As Global.DalvoVex.varCif)
            ' udt is ByRef, so the handles and both counts that openStore returns land in the
            ' caller's own varCif, and those are the values the other members here expect as
            ' hdlTip, hdlTit, hdlRtf, totTips and totTits.
            openStore(udt.path, udt.hdlTip, udt.hdlTit, udt.hdlRtf, udt.totTips, udt.totTits)
        End Sub

        Private Shared Function recCrypt(ByVal ynCrypt As Boolean) As TitRec(Of CifExt)
            ' Only ext is set; the title, text and date reach the core calls as their own
            ' arguments, so this TitRec carries nothing but the flag.
            Return New TitRec(Of CifExt) With {.ext = New CifExt With {.ynCrypt = ynCrypt}}
        End Function

        Public Overloads Function strNomeTit(ByRef lenRtf As Integer, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal atualTit As Integer,
                                             ByRef nextTit As Integer, ByRef backTit As Integer, ByRef rtf As String, ByRef data As String,
                                             ByRef numTitInTits As Integer, ByRef ynCrypt As Boolean, ByRef stopCmd As Boolean) As String
            ' rec is handed to nomeTitCore, and only its ext is read afterwards, so the flag
            ' returned is whatever that call leaves in rec.
            Dim rec As TitRec(Of CifExt)
            strNomeTit = nomeTitCore(lenRtf, hdlTit, hdlRtf, atualTit, nextTit, backTit, rtf, data, numTitInTits, rec)
            ynCrypt = rec.ext.ynCrypt
            stopCmd = False
        End Function

        Public Overloads Sub upDateRecord(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                          ByVal hdlRtf As Short, ByVal atualTip As Integer, ByVal atualTit As Integer, ByVal rtf As String,
                                          ByRef lenRtf As Integer, ByVal ynCrypt As Boolean, ByRef stopCmd As Boolean)
            ' The flag is rebuilt from the argument on every update, so the caller must pass the
            ' current value; a record rewritten with False loses its flag, and searchText then
            ' treats its text like any plain record.
            upDateCore(tipName, titName, hdlTip, hdlTit, hdlRtf, atualTip, atualTit, rtf, lenRtf, recCrypt(ynCrypt))
            stopCmd = False
        End Sub

        Public Overloads Function addNewTipLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                                  ByRef nextTit As Integer, ByRef backTit As Integer, ByRef totTips As Integer,
                                                  ByRef totTits As Integer, ByRef atualTip As Integer, ByRef atualTit As Integer,
                                                  ByVal rtf As String, ByVal data As String, ByVal ynCrypt As Boolean,
                                                  ByRef stopCmd As Boolean) As Integer
            ' The length comes straight from addTipCore; this overload only adds the flag to the
            ' new record.
            addNewTipLenDoc = addTipCore(tipName, titName, hdlTip, hdlTit, hdlRtf, firstTit, lastTit, nextTit, backTit, totTips,
                                         totTits, atualTip, atualTit, rtf, data, recCrypt(ynCrypt))
            stopCmd = False
        End Function

        Public Overloads Function addNewTitLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef lastTit As Integer, ByRef nextTit As Integer,
                                                  ByRef backTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer,
                                                  ByRef atualTit As Integer, ByVal rtf As String, ByVal data As String,
                                                  ByRef numTitInTits As Integer, ByVal ynCrypt As Boolean, ByRef totalTitsInTip As Integer,
                                                  ByRef stopCmd As Boolean) As Integer
            ' As in addNewTipLenDoc, the new title takes its flag from ynCrypt, and every ByRef
            ' value is the one addTitCore returns.
            addNewTitLenDoc = addTitCore(tipName, titName, hdlTip, hdlTit, hdlRtf, lastTit, nextTit, backTit, totTits, atualTip,
                                         atualTit, rtf, data, numTitInTits, totalTitsInTip, recCrypt(ynCrypt))
            stopCmd = False
        End Function

        Public Overloads Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer,
                                                 ByRef atualTit As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                                 ByVal totTips As Integer, ByVal totTits As Integer, ByRef firstTit As Integer,
                                                 ByRef lastTit As Integer, ByRef nextTit As Integer, ByRef backTit As Integer,
                                                 ByRef tipName As String, ByRef titName As String, ByRef rtf As String,
                                                 ByRef totalTitsInTip As Integer, ByRef lenRtf As Integer, ByVal indexSch As Byte,
                                                 ByRef data As String, ByRef numTitInTits As Integer, ByRef ynCrypt As Boolean,
                                                 ByRef recNo As String, ByRef stopCmd As Boolean) As Integer
            Dim rec As TitRec(Of CifExt)
            ' rec receives the matched record, so the flag is taken from it rather than from
            ' another read of the title file.
            searchFirstPos = searchCore(strSearch, yForward, atualTip, atualTit, hdlTip, hdlTit, hdlRtf, totTips, totTits, firstTit,
                                        lastTit, nextTit, backTit, tipName, titName, rtf, totalTitsInTip, lenRtf, indexSch, data,
                                        numTitInTits, recNo, rec)
            ' A miss returns zero or less and leaves the caller's ynCrypt untouched, so after a
            ' failed search that variable still holds the previous record's flag.
            If searchFirstPos > 0 Then ynCrypt = rec.ext.ynCrypt
            stopCmd = False
        End Function

        ''' <summary>
        ''' An encrypted text is not searched.
        ''' </summary>
        Protected Overrides Function searchText(ByVal indexSch As Byte, ByVal n As Integer, ByVal tip As TipRec, ByVal rec As TitRec(Of CifExt),
                                                ByVal hdlRtf As Short, ByVal caixa As RichTextBox) As String
            ' Only kind 2 is cut off, and only for records whose flag is set; every other kind,
            ' and kind 2 on a record without the flag, goes on to the base.
            If indexSch = 2 AndAlso rec.ext.ynCrypt Then Return ""
            Return MyBase.searchText(indexSch, n, tip, rec, hdlRtf, caixa)
        End Function

        ''' <summary>
        ''' Writes data to file exactly as it is (UTF-8, no byte-order mark); openDocCrypt reads it back.
        ''' </summary>
        Public Sub saveDocCrypt(ByVal file As String, ByVal data As String)
            ' UTF8Encoding(False) writes no byte-order mark, and WriteAllText creates the file or
            ' replaces its whole content.
            IO.File.WriteAllText(file, data, New System.Text.UTF8Encoding(False))
        End Sub

        Public Sub openDocCrypt(ByVal file As String, ByRef data As String)
            ' ReadAllText still honours a byte-order mark if the file has one, so such files are
            ' read as well; a missing file raises an exception instead of giving back empty data.
            data = IO.File.ReadAllText(file, New System.Text.UTF8Encoding(False))
        End Sub

    End Class

End Namespace
