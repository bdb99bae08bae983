Namespace Global.GreatMark

    ''' <summary>
    ''' The Contatos title fields (widths from the form's MaxLength): the contact's details, the country
    ''' code (its index in listaCodigoPais) and the number of its photo file (path &amp; numPic &amp; ".jpg").
    ''' </summary>
    Public Structure FicExt
        ''' <summary>
        ''' Each width fixes how many characters FilePut stores for that field, padding shorter
        ''' values and cutting longer ones, so together the widths set the size of every contact on
        ''' disk and must stay as they are once a file holds contacts.
        ''' </summary>
        <VBFixedString(50)> Public profissao As String
        ''' <summary>
        ''' Kept as text, not as a Date, so search kind 5 matches the characters exactly as they
        ''' were typed.
        ''' </summary>
        <VBFixedString(16)> Public dataNasce As String
        <VBFixedString(50)> Public mail As String
        <VBFixedString(50)> Public site As String
        <VBFixedString(50)> Public companhia As String
        <VBFixedString(255)> Public endereco As String
        <VBFixedString(50)> Public cidade As String
        <VBFixedString(20)> Public estado As String
        <VBFixedString(20)> Public codPostal As String
        <VBFixedString(50)> Public pais As String
        <VBFixedString(30)> Public movel As String
        Public codigoPais As Integer
        ''' <summary>
        ''' Set once when the contact is added, from the title count at that moment; upDateRecord
        ''' reads it back from disk instead of taking it from the caller, so the photo file name
        ''' stays the same across edits.
        ''' </summary>
        Public numPic As Integer
    End Structure

    ''' <summary>
    ''' The Contatos store (doFic): the Documentos store whose titles are contacts, files bdFicTips,
    ''' bdFicTits and bdFicRtfs in udtFic.path. A new contact's photo number is its title number.
    ''' </summary>
    Public Class cCont
        Inherits TipTitStore(Of FicExt)

        Public Sub New()
            MyBase.New("bdFic")
        End Sub

        Friend Sub openFiles(ByRef udt As Global.DalvoVex.typFic)
            ' openStore fills the ByRef fields of the caller's typFic directly; these handles and
            ' counts are what every other member of the class expects as arguments.
            openStore(udt.path, udt.hdlTip, udt.hdlTit, udt.hdlRtf, udt.totTips, udt.totTits)
        End Sub

        ''' <summary>
        ''' The arguments follow the order FicExt declares its fields, with numPic last, so each
        ''' caller must list them in that order.
        ''' </summary>
        Private Shared Function contato(ByVal profissao As String, ByVal dataNasce As String, ByVal mail As String, ByVal site As String,
                                        ByVal companhia As String, ByVal endereco As String, ByVal cidade As String, ByVal estado As String,
                                        ByVal codPostal As String, ByVal pais As String, ByVal movel As String, ByVal codigoPais As Integer,
                                        ByVal numPic As Integer) As TitRec(Of FicExt)
            ' Only ext is filled; the title, text and date reach the core calls as their own
            ' arguments.
            Return New TitRec(Of FicExt) With {.ext = New FicExt With {.profissao = profissao, .dataNasce = dataNasce, .mail = mail,
                .site = site, .companhia = companhia, .endereco = endereco, .cidade = cidade, .estado = estado, .codPostal = codPostal,
                .pais = pais, .movel = movel, .codigoPais = codigoPais, .numPic = numPic}}
        End Function

        ''' <summary>
        ''' Puts the contact fields of x in the callers' variables.
        ''' </summary>
        Private Shared Sub lerContato(ByVal x As FicExt, ByRef profissao As String, ByRef dataNasce As String, ByRef mail As String,
                                      ByRef site As String, ByRef companhia As String, ByRef endereco As String, ByRef cidade As String,
                                      ByRef estado As String, ByRef codPostal As String, ByRef pais As String, ByRef movel As String,
                                      ByRef codigoPais As Integer, ByRef numPic As Integer)
            ' Every text field passes through clean, the same function searchText applies before
            ' matching, so what a caller gets back is the form that a search compares.
            profissao = clean(x.profissao) : dataNasce = clean(x.dataNasce) : mail = clean(x.mail) : site = clean(x.site)
            companhia = clean(x.companhia) : endereco = clean(x.endereco) : cidade = clean(x.cidade) : estado = clean(x.estado)
            codPostal = clean(x.codPostal) : pais = clean(x.pais) : movel = clean(x.movel)
            ' Both numbers are copied as stored, with no check against listaCodigoPais or the
            ' photo files.
            codigoPais = x.codigoPais
            numPic = x.numPic
        End Sub

        Public Overloads Function strNomeTit(ByRef lenRtf As Integer, ByVal hdlTit As Short, ByVal hdlRtf As Short, ByVal atualTit As Integer,
                                             ByRef nextTit As Integer, ByRef backTit As Integer, ByRef rtf As String, ByRef data As String,
                                             ByRef numTitInTits As Integer, ByRef profissao As String, ByRef dataNasce As String,
                                             ByRef mail As String, ByRef site As String, ByRef companhia As String, ByRef endereco As String,
                                             ByRef cidade As String, ByRef estado As String, ByRef codPostal As String, ByRef pais As String,
                                             ByRef movel As String, ByRef codigoPais As Integer, ByRef numPic As Integer,
                                             ByRef stopCmd As Boolean) As String
            Dim rec As TitRec(Of FicExt)
            ' nomeTitCore fills rec along with the ByRef navigation values, and the contact fields
            ' are then unpacked from rec.ext.
            strNomeTit = nomeTitCore(lenRtf, hdlTit, hdlRtf, atualTit, nextTit, backTit, rtf, data, numTitInTits, rec)
            ' All thirteen contact variables are overwritten on every call, so none of the
            ' caller's previous values survive a read.
            lerContato(rec.ext, profissao, dataNasce, mail, site, companhia, endereco, cidade, estado, codPostal, pais, movel, codigoPais, numPic)
            stopCmd = False
        End Function

        ''' <summary>
        ''' Rewrites the contact atualTit; its photo number stays.
        ''' </summary>
        Public Overloads Sub upDateRecord(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                          ByVal hdlRtf As Short, ByVal atualTip As Integer, ByVal atualTit As Integer, ByVal rtf As String,
                                          ByRef lenRtf As Integer, ByVal profissao As String, ByVal dataNasce As String, ByVal mail As String,
                                          ByVal site As String, ByVal companhia As String, ByVal endereco As String, ByVal cidade As String,
                                          ByVal estado As String, ByVal codPostal As String, ByVal pais As String, ByVal movel As String,
                                          ByVal codigoPais As Integer, ByRef stopCmd As Boolean)
            ' readTit runs while the argument list is being built, before upDateCore writes, so
            ' the numPic stored for atualTit is carried into the new record; a contact added as
            ' title 7 keeps numPic 7, and its photo path & "7.jpg", through any number of edits.
            upDateCore(tipName, titName, hdlTip, hdlTit, hdlRtf, atualTip, atualTit, rtf, lenRtf,
                       contato(profissao, dataNasce, mail, site, companhia, endereco, cidade, estado, codPostal, pais, movel, codigoPais,
                               readTit(hdlTit, atualTit).ext.numPic))
            stopCmd = False
        End Sub

        ''' <summary>
        ''' A new Tip with one contact; numPic returns the new contact's photo number.
        ''' </summary>
        Public Overloads Function addNewTipLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef firstTit As Integer, ByRef lastTit As Integer,
                                                  ByRef nextTit As Integer, ByRef backTit As Integer, ByRef totTips As Integer,
                                                  ByRef totTits As Integer, ByRef atualTip As Integer, ByRef atualTit As Integer,
                                                  ByVal rtf As String, ByVal data As String, ByVal profissao As String, ByVal dataNasce As String,
                                                  ByVal mail As String, ByVal site As String, ByVal companhia As String, ByVal endereco As String,
                                                  ByVal cidade As String, ByVal estado As String, ByVal codPostal As String, ByVal pais As String,
                                                  ByVal movel As String, ByVal codigoPais As Integer, ByRef numPic As Integer,
                                                  ByRef stopCmd As Boolean) As Integer
            ' numPic is computed before addTipCore because totTits is passed ByRef to that call;
            ' with 12 titles the new contact gets numPic 13, and its photo file is path &
            ' "13.jpg".
            numPic = totTits + 1
            addNewTipLenDoc = addTipCore(tipName, titName, hdlTip, hdlTit, hdlRtf, firstTit, lastTit, nextTit, backTit, totTips, totTits,
                                         atualTip, atualTit, rtf, data,
                                         contato(profissao, dataNasce, mail, site, companhia, endereco, cidade, estado, codPostal, pais, movel,
                                                 codigoPais, numPic))
            stopCmd = False
        End Function

        ''' <summary>
        ''' A new contact after the last one of Tip atualTip (profissão comes before the date here);
        ''' numPic returns its photo number.
        ''' </summary>
        Public Overloads Function addNewTitLenDoc(ByVal tipName As String, ByVal titName As String, ByVal hdlTip As Short, ByVal hdlTit As Short,
                                                  ByVal hdlRtf As Short, ByRef lastTit As Integer, ByRef nextTit As Integer,
                                                  ByRef backTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer,
                                                  ByRef atualTit As Integer, ByVal rtf As String, ByVal profissao As String, ByVal data As String,
                                                  ByRef numTitInTits As Integer, ByVal dataNasce As String, ByVal mail As String,
                                                  ByVal site As String, ByVal companhia As String, ByVal endereco As String, ByVal cidade As String,
                                                  ByVal estado As String, ByVal codPostal As String, ByVal pais As String, ByVal movel As String,
                                                  ByVal codigoPais As Integer, ByRef numPic As Integer, ByRef totalTitsInTip As Integer,
                                                  ByRef stopCmd As Boolean) As Integer
            ' Same rule as addNewTipLenDoc: the photo number is totTits + 1, taken before
            ' addTitCore changes totTits.
            numPic = totTits + 1
            ' The public order (rtf, profissao, data) differs from addNewTipLenDoc, but data and
            ' profissao reach addTitCore and contato in their proper places, so only callers of
            ' this overload need the different order.
            addNewTitLenDoc = addTitCore(tipName, titName, hdlTip, hdlTit, hdlRtf, lastTit, nextTit, backTit, totTits, atualTip, atualTit,
                                         rtf, data, numTitInTits, totalTitsInTip,
                                         contato(profissao, dataNasce, mail, site, companhia, endereco, cidade, estado, codPostal, pais, movel,
                                                 codigoPais, numPic))
            stopCmd = False
        End Function

        ''' <summary>
        ''' The Documentos search with the contact kinds (5 Nascimento … 12 Móvel); a hit also returns the
        ''' contact's fields.
        ''' </summary>
        Public Overloads Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer,
                                                 ByRef atualTit As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf As Short,
                                                 ByVal totTips As Integer, ByVal totTits As Integer, ByRef firstTit As Integer,
                                                 ByRef lastTit As Integer, ByRef nextTit As Integer, ByRef backTit As Integer,
                                                 ByRef tipName As String, ByRef titName As String, ByRef rtf As String,
                                                 ByRef totalTitsInTip As Integer, ByRef lenRtf As Integer, ByVal indexSch As Byte,
                                                 ByRef profissao As String, ByRef data As String, ByRef numTitInTits As Integer,
                                                 ByRef dataNasce As String, ByRef mail As String, ByRef site As String, ByRef companhia As String,
                                                 ByRef endereco As String, ByRef cidade As String, ByRef estado As String, ByRef codPostal As String,
                                                 ByRef pais As String, ByRef movel As String, ByRef codigoPais As Integer, ByRef numPic As Integer,
                                                 ByRef recNo As String, ByRef stopCmd As Boolean) As Integer
            Dim rec As TitRec(Of FicExt)
            searchFirstPos = searchCore(strSearch, yForward, atualTip, atualTit, hdlTip, hdlTit, hdlRtf, totTips, totTits, firstTit,
                                        lastTit, nextTit, backTit, tipName, titName, rtf, totalTitsInTip, lenRtf, indexSch, data,
                                        numTitInTits, recNo, rec)
            ' The contact fields are read from rec only on a hit; after a miss the caller's
            ' contact variables keep their old values, while a successful search refreshes all of
            ' them.
            If searchFirstPos > 0 Then
                lerContato(rec.ext, profissao, dataNasce, mail, site, companhia, endereco, cidade, estado, codPostal, pais, movel, codigoPais, numPic)
            End If
            ' stopCmd is cleared whether or not the search found anything.
            stopCmd = False
        End Function

        Protected Overrides Function searchText(ByVal indexSch As Byte, ByVal n As Integer, ByVal tip As TipRec, ByVal rec As TitRec(Of FicExt),
                                                ByVal hdlRtf As Short, ByVal caixa As RichTextBox) As String
            Dim x As FicExt = rec.ext
            ' The contact kinds are checked before the base, so kinds 5 to 12 are answered from
            ' the stored contact fields; mail, site and codPostal have no case here.
            Select Case indexSch
                Case 5 : Return clean(x.dataNasce)
                Case 6 : Return clean(x.profissao)
                Case 7 : Return clean(x.companhia)
                Case 8 : Return clean(x.endereco)
                Case 9 : Return clean(x.cidade)
                Case 10 : Return clean(x.estado)
                Case 11 : Return clean(x.pais)
                Case 12 : Return clean(x.movel)
            End Select
            ' Any other kind, including the ones the Documentos search already knows, goes to the
            ' base with the same arguments.
            Return MyBase.searchText(indexSch, n, tip, rec, hdlRtf, caixa)
        End Function

        ''' <summary>
        ''' The compacting defrag of Documentos: contact numbers, and so their photos, stay as they are.
        ''' </summary>
        Public Overloads Sub totalTipsDefrag(ByVal path As String, ByRef hdlTip As Short, ByRef hdlTit As Short, ByRef hdlRtf As Short,
                                             ByRef totTips As Integer, ByRef totTits As Integer, ByRef stopCmd As Boolean)
            ' The base overload takes an extra Boolean, fixed here at False; numPic is set once
            ' from the title count and never recomputed, so the photo files stay matched only
            ' while the numbers keep their values through this defrag.
            totalTipsDefrag(path, hdlTip, hdlTit, hdlRtf, totTips, totTits, False, stopCmd)
        End Sub

    End Class

End Namespace
