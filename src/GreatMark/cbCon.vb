Namespace Global.GreatMark

    ''' <summary>
    ''' The Concorrentes store (mConcorrente): one Tit a competitor with rtfDoc (field 0) and Rtf1..48,
    ''' 14 text fields, the fiscal-year date and the logo numPic. The logic is RtfFieldsStore's;
    ''' this class gives the record layout, the field groups of the form's calls and cboSch's kinds.
    ''' </summary>
    Public Class cbCon
        Inherits RtfFieldsStore

        ''' <summary>
        ''' Stored shape of one Tit record, in the order FileGet and FilePut move it. Each text
        ''' member has a fixed width from its VBFixedString attribute, so the record length does not
        ''' depend on the text. Reordering or resizing members changes the length that TitRecLen
        ''' reports and the position of every field on disk.
        ''' </summary>
        Private Structure typConTit
            Public Head As TitHead
            ''' <summary>
            ''' The members from here through t2LucroAno are Texts(0) to Texts(13) in GetTitRec and
            ''' PutTitRec, in declaration order. Texts index 7, for example, is t0nbrEmpresas, which
            ''' is the field a SearchField of Text 7 names.
            ''' </summary>
            <VBFixedString(33)> Public t0Subsidia As String
            <VBFixedString(33)> Public t0SubsidiariaDeQuem As String
            <VBFixedString(33)> Public t0EmpresaPubPrivada As String
            <VBFixedString(63)> Public t0Mail As String
            <VBFixedString(16)> Public t0Movel As String
            <VBFixedString(16)> Public t0Comercial As String
            <VBFixedString(63)> Public t0Site As String
            <VBFixedString(16)> Public t0nbrEmpresas As String
            <VBFixedString(16)> Public t0nbrServosEscala As String
            <VBFixedString(16)> Public t0DataPerfil As String
            <VBFixedString(16)> Public t1nbrEmpregaSubsidiarias As String
            <VBFixedString(16)> Public t1nbrSubsidiarias As String
            <VBFixedString(16)> Public t2FaturacaoAno As String
            <VBFixedString(16)> Public t2LucroAno As String
            ''' <summary>
            ''' This is Dates(0), the only date, matching DateCount 1 and the DateValue 0 search
            ''' kind.
            ''' </summary>
            Public t2DataFimAnoFiscal As Date
            ''' <summary>
            ''' VBFixedArray(48) gives an upper bound of 48, so Pos and Lens each hold 49 integers,
            ''' indices 0 to 48, one per rtf field, in step with RtfCount 49.
            ''' </summary>
            <VBFixedArray(48)> Public Pos() As Integer
            <VBFixedArray(48)> Public Lens() As Integer
        End Structure

        ' cboSch: Tipo, Nome, N.º Empresas, N.º Empregados, Subsidiária, de quem?, Pública/Privada,
        ' Móvel, Tel. Comercial, Mail, Site, Post Mortem (Rtf48), Notas Finais (rtfDoc), N.º
        ' Subsidiárias, Subsid. N.º Empregados, Subsid. Notas (Rtf6), Data, Data Perfil, fim do ano
        ' fiscal, Faturação, Lucro, Registro.
        Private Shared ReadOnly schKinds() As SearchField = {New SearchField(SearchKind.TipName),
            New SearchField(SearchKind.TitName), New SearchField(SearchKind.Text, 7), New SearchField(SearchKind.Text, 8),
            New SearchField(SearchKind.Text, 0), New SearchField(SearchKind.Text, 1), New SearchField(SearchKind.Text, 2),
            New SearchField(SearchKind.Text, 4), New SearchField(SearchKind.Text, 5), New SearchField(SearchKind.Text, 3),
            New SearchField(SearchKind.Text, 6), New SearchField(SearchKind.Rtf, 48), New SearchField(SearchKind.Rtf, 0),
            New SearchField(SearchKind.Text, 11), New SearchField(SearchKind.Text, 10), New SearchField(SearchKind.Rtf, 6),
            New SearchField(SearchKind.DataRec), New SearchField(SearchKind.Text, 9), New SearchField(SearchKind.DateValue, 0),
            New SearchField(SearchKind.Text, 12), New SearchField(SearchKind.Text, 13), New SearchField(SearchKind.RecNumber)}

        Protected Overrides ReadOnly Property FilePrefix As String = "bdCon"
        ''' <summary>
        ''' There are 49 rtf fields, numbered 0 to 48, the same count as the Pos and Lens slots in
        ''' typConTit.
        ''' </summary>
        Protected Overrides ReadOnly Property RtfCount As Integer = 49
        ''' <summary>
        ''' Fourteen entries, one per text member, equal to the length of every Texts array built in
        ''' this class.
        ''' </summary>
        Protected Overrides ReadOnly Property TextCount As Integer = 14
        Protected Overrides ReadOnly Property DateCount As Integer = 1
        ''' <summary>
        ''' Fields 0, 6 and 48 travel with the main record. Every handle array and rtf array passed
        ''' alongside MainFields lists them in this order. Result index 0 is therefore field 0,
        ''' index 1 is field 6 and index 2 is field 48.
        ''' </summary>
        Protected Overrides ReadOnly Property MainFields As Integer() = {0, 6, 48}
        ''' <summary>
        ''' Fields 1 to 15 without 6, which belongs to MainFields, giving 14 fields.
        ''' </summary>
        Protected Overrides ReadOnly Property Group1 As Integer() = {1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12, 13, 14, 15}
        ''' <summary>
        ''' Range(16, 15) yields fields 16 through 30.
        ''' </summary>
        Protected Overrides ReadOnly Property Group2 As Integer() = Enumerable.Range(16, 15).ToArray()
        ''' <summary>
        ''' Range(31, 17) yields fields 31 through 47, the 17 fields of ReadRtfs3, addNewRtfs3 and
        ''' atualizarRtfs3. Together with MainFields, Group1 and Group2 it covers 0 to 48, each
        ''' field once.
        ''' </summary>
        Private ReadOnly Group3 As Integer() = Enumerable.Range(31, 17).ToArray()

        Protected Overrides ReadOnly Property TitRecLen As Integer
            Get
                ' The length is measured on an instance from newRec, so it counts the fixed
                ' strings, the date and both 49-element arrays exactly as the structure is read
                ' and written.
                Return Len(newRec())
            End Get
        End Property

        ''' <summary>
        ''' Builds an empty record with sized arrays, since New typConTit alone leaves Pos and Lens
        ''' as Nothing.
        ''' </summary>
        Private Function newRec() As typConTit
            Dim s As New typConTit
            ' ReDim to upper bound 48 matches the VBFixedArray(48) attribute, giving 49 elements.
            ReDim s.Pos(48)
            ReDim s.Lens(48)
            Return s
        End Function

        ''' <summary>
        ''' Maps the position chosen in cboSch to its search kind. indexSch must be 0 to 21, one per
        ''' schKinds entry; any other value throws IndexOutOfRangeException. Examples: index 2 gives
        ''' Text 7 (nbrEmpresas), index 9 gives Text 3 (mail), index 11 gives Rtf 48, and index 18
        ''' gives DateValue 0 (the fiscal-year end).
        ''' </summary>
        Protected Overrides Function SearchIn(ByVal indexSch As Integer) As SearchField
            Return schKinds(indexSch)
        End Function

        ''' <summary>
        ''' Reads record n from file hdlTit into a sized structure and unpacks it into the generic
        ''' TitData. The 14 text members become Texts in declaration order, and the fiscal-year end
        ''' becomes Dates(0).
        ''' </summary>
        Protected Overrides Function GetTitRec(ByVal hdlTit As Short, ByVal n As Integer) As TitData
            Dim s As typConTit = newRec()
            ' FileGet with a record number reads that record of the file; here n is the Tit
            ' number.
            FileGet(hdlTit, s, n)
            Dim d As New TitData
            d.Head = s.Head
            d.Texts = New String() {s.t0Subsidia, s.t0SubsidiariaDeQuem, s.t0EmpresaPubPrivada, s.t0Mail, s.t0Movel, s.t0Comercial,
                     s.t0Site, s.t0nbrEmpresas, s.t0nbrServosEscala, s.t0DataPerfil, s.t1nbrEmpregaSubsidiarias,
                     s.t1nbrSubsidiarias, s.t2FaturacaoAno, s.t2LucroAno}
            d.Dates = New Date() {s.t2DataFimAnoFiscal}
            ' Arrays are reference types, so d.Pos and d.Lens are the same arrays that s holds
            ' after FileGet, not copies.
            d.Pos = s.Pos
            d.Lens = s.Lens
            Return d
        End Function

        ''' <summary>
        ''' Inverse of GetTitRec: packs TitData back into typConTit and writes it as record n.
        ''' d.Texts needs at least 14 items and d.Dates at least one, or the indexing throws. The
        ''' index-to-member mapping must match GetTitRec, or fields would swap places on every save.
        ''' </summary>
        Protected Overrides Sub PutTitRec(ByVal hdlTit As Short, ByVal n As Integer, ByVal d As TitData)
            Dim s As typConTit = newRec()
            s.Head = d.Head
            s.t0Subsidia = d.Texts(0) : s.t0SubsidiariaDeQuem = d.Texts(1) : s.t0EmpresaPubPrivada = d.Texts(2)
            s.t0Mail = d.Texts(3) : s.t0Movel = d.Texts(4) : s.t0Comercial = d.Texts(5) : s.t0Site = d.Texts(6)
            s.t0nbrEmpresas = d.Texts(7) : s.t0nbrServosEscala = d.Texts(8) : s.t0DataPerfil = d.Texts(9)
            s.t1nbrEmpregaSubsidiarias = d.Texts(10) : s.t1nbrSubsidiarias = d.Texts(11) : s.t2FaturacaoAno = d.Texts(12)
            s.t2LucroAno = d.Texts(13)
            s.t2DataFimAnoFiscal = d.Dates(0)
            ' Pos and Lens replace the arrays newRec sized, so d's own arrays are the ones
            ' written.
            s.Pos = d.Pos
            s.Lens = d.Lens
            FilePut(hdlTit, s, n)
        End Sub

        ''' <summary>
        ''' Hands the caller's typConcorrentes to OpenStore and casts the returned object back.
        ''' ByRef lets the caller's variable receive whatever OpenStore returned.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As DalvoVex.typConcorrentes)
            udt = CType(OpenStore(udt), DalvoVex.typConcorrentes)
        End Sub

        ''' <summary>Reads Tit atualTit (it becomes the current record for the readRtfs calls).</summary>
        Public Function ReadNomeTit(ByVal atualTit As Integer, ByRef NextTit As Integer, ByRef BackTit As Integer, ByRef numTitInTits As Integer,
                ByRef dataRec As String, ByRef rtf0 As String, ByRef len0 As Integer, ByRef rtf6 As String,
                ByRef len6 As Integer, ByRef rtf48 As String, ByRef len48 As Integer, ByRef subsidia As String,
                ByRef subsidiariaDeQuem As String, ByRef empresaPubPrivada As String, ByRef mail As String,
                ByRef movel As String, ByRef comercial As String, ByRef site As String, ByRef nbrEmpresas As String,
                ByRef nbrServosEscala As String, ByRef dataPerfil As String, ByRef nbrEmpregaSubsidiarias As String,
                ByRef nbrSubsidiarias As String, ByRef faturacaoAno As String, ByRef lucroAno As String,
                ByRef fimAnoFiscal As Date, ByRef numPic As Integer, ByVal hdlTit As Short, ByVal hdlRtf0 As Short,
                ByVal hdlRtf6 As Short, ByVal hdlRtf48 As Short) As String
            ' ReadTitCurrent loads record atualTit and makes it current. ReadRtfs below, and later
            ' ReadRtfs3 calls, read against that record, so this call must come first.
            Dim d As TitData = ReadTitCurrent(hdlTit, atualTit)
            Dim l() As Integer = Nothing
            ' The handle order {hdlRtf0, hdlRtf6, hdlRtf48} follows MainFields, so r and l come
            ' back with indices 0, 1 and 2 for fields 0, 6 and 48. l is Nothing here and is used
            ' as ReadRtfs sets it.
            Dim r() As String = ReadRtfs(MainFields, New Short() {hdlRtf0, hdlRtf6, hdlRtf48}, l)
            NextTit = d.Head.NextTit : BackTit = d.Head.BackTit : numTitInTits = d.Head.numTitInTits
            ' dataRec and numPic come from the record head, not from Texts.
            dataRec = d.Head.DataRec : numPic = d.Head.numPic
            rtf0 = r(0) : len0 = l(0) : rtf6 = r(1) : len6 = l(1) : rtf48 = r(2) : len48 = l(2)
            subsidia = d.Texts(0) : subsidiariaDeQuem = d.Texts(1) : empresaPubPrivada = d.Texts(2) : mail = d.Texts(3)
            movel = d.Texts(4) : comercial = d.Texts(5) : site = d.Texts(6) : nbrEmpresas = d.Texts(7)
            nbrServosEscala = d.Texts(8) : dataPerfil = d.Texts(9) : nbrEmpregaSubsidiarias = d.Texts(10)
            nbrSubsidiarias = d.Texts(11) : faturacaoAno = d.Texts(12) : lucroAno = d.Texts(13)
            fimAnoFiscal = d.Dates(0)
            ' Only the Tit's name is returned; every other value leaves through the ByRef
            ' parameters.
            Return d.Head.Name
        End Function

        ''' <summary>
        ''' Reads rtf fields 31 to 47 of the current record, the one the last ReadNomeTit loaded, so
        ''' it belongs after ReadNomeTit for the same Tit.
        ''' </summary>
        Public Sub ReadRtfs3(ByRef rtf31 As String, ByRef len31 As Integer, ByRef rtf32 As String, ByRef len32 As Integer,
                ByRef rtf33 As String, ByRef len33 As Integer, ByRef rtf34 As String, ByRef len34 As Integer,
                ByRef rtf35 As String, ByRef len35 As Integer, ByRef rtf36 As String, ByRef len36 As Integer,
                ByRef rtf37 As String, ByRef len37 As Integer, ByRef rtf38 As String, ByRef len38 As Integer,
                ByRef rtf39 As String, ByRef len39 As Integer, ByRef rtf40 As String, ByRef len40 As Integer,
                ByRef rtf41 As String, ByRef len41 As Integer, ByRef rtf42 As String, ByRef len42 As Integer,
                ByRef rtf43 As String, ByRef len43 As Integer, ByRef rtf44 As String, ByRef len44 As Integer,
                ByRef rtf45 As String, ByRef len45 As Integer, ByRef rtf46 As String, ByRef len46 As Integer,
                ByRef rtf47 As String, ByRef len47 As Integer, ByVal hdlRtf31 As Short, ByVal hdlRtf32 As Short,
                ByVal hdlRtf33 As Short, ByVal hdlRtf34 As Short, ByVal hdlRtf35 As Short, ByVal hdlRtf36 As Short,
                ByVal hdlRtf37 As Short, ByVal hdlRtf38 As Short, ByVal hdlRtf39 As Short, ByVal hdlRtf40 As Short,
                ByVal hdlRtf41 As Short, ByVal hdlRtf42 As Short, ByVal hdlRtf43 As Short, ByVal hdlRtf44 As Short,
                ByVal hdlRtf45 As Short, ByVal hdlRtf46 As Short, ByVal hdlRtf47 As Short, ByRef stopCmd As Boolean)
            Dim l() As Integer = Nothing
            ' Handle k belongs to field 31 + k, in step with Group3, and r(k) and l(k) come back
            ' in the same order.
            Dim r() As String = ReadRtfs(Group3, New Short() {hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37, hdlRtf38, hdlRtf39, hdlRtf40, hdlRtf41,
                     hdlRtf42, hdlRtf43, hdlRtf44, hdlRtf45, hdlRtf46, hdlRtf47}, l)
            ' For example, r(0) is field 31 and r(16) is field 47.
            rtf31 = r(0) : len31 = l(0) : rtf32 = r(1) : len32 = l(1) : rtf33 = r(2) : len33 = l(2)
            rtf34 = r(3) : len34 = l(3) : rtf35 = r(4) : len35 = l(4) : rtf36 = r(5) : len36 = l(5)
            rtf37 = r(6) : len37 = l(6) : rtf38 = r(7) : len38 = l(7) : rtf39 = r(8) : len39 = l(8)
            rtf40 = r(9) : len40 = l(9) : rtf41 = r(10) : len41 = l(10) : rtf42 = r(11) : len42 = l(11)
            rtf43 = r(12) : len43 = l(12) : rtf44 = r(13) : len44 = l(13) : rtf45 = r(14) : len45 = l(14)
            rtf46 = r(15) : len46 = l(15) : rtf47 = r(16) : len47 = l(16)
            ' stopCmd is set to False on return.
            stopCmd = False
        End Sub

        ''' <summary>Appends a Tip whose first Tit is the new record. Returns lenRtf0.</summary>
        Public Function addNewTipLenDoc(ByVal nomeTip As String, ByVal nomeTit As String, ByRef FirstTit As Integer, ByRef LastTit As Integer,
                ByRef NextTit As Integer, ByRef BackTit As Integer, ByRef totTips As Integer, ByRef totTits As Integer,
                ByRef atualTip As Integer, ByRef atualTit As Integer, ByVal dataRec As String, ByVal rtf0 As String,
                ByVal rtf6 As String, ByRef len6 As Integer, ByVal rtf48 As String, ByRef len48 As Integer,
                ByVal subsidia As String, ByVal subsidiariaDeQuem As String, ByVal empresaPubPrivada As String,
                ByVal mail As String, ByVal movel As String, ByVal comercial As String, ByVal site As String,
                ByVal nbrEmpresas As String, ByVal nbrServosEscala As String, ByVal dataPerfil As String,
                ByVal nbrEmpregaSubsidiarias As String, ByVal nbrSubsidiarias As String, ByVal faturacaoAno As String,
                ByVal lucroAno As String, ByVal fimAnoFiscal As Date, ByRef numPic As Integer, ByVal hdlTip As Short,
                ByVal hdlTit As Short, ByVal hdlRtf0 As Short, ByVal hdlRtf6 As Short, ByVal hdlRtf48 As Short) As Integer
            ' SetMain is given a blank TitData, the name, the 14 texts in Texts order, the
            ' fiscal-year date, and the three main handles and rtf strings in MainFields order.
            ' Its result is read as the lengths of fields 0, 6 and 48.
            Dim l() As Integer = SetMain(NewTitData(), nomeTit, New String() {subsidia, subsidiariaDeQuem, empresaPubPrivada, mail, movel, comercial, site, nbrEmpresas, nbrServosEscala, dataPerfil, nbrEmpregaSubsidiarias, nbrSubsidiarias, faturacaoAno, lucroAno},
                                         New Date() {fimAnoFiscal}, New Short() {hdlRtf0, hdlRtf6, hdlRtf48}, New String() {rtf0, rtf6, rtf48})
            ' m_cur is the record prepared above. The entry date lives in its head rather than in
            ' Texts, so it is set here, before AddTip is called.
            m_cur.Head.DataRec = dataRec
            ' AddTip returns the new Tit's number. totTips and totTits are handed to it and read
            ' afterwards.
            atualTit = AddTip(nomeTip, hdlTip, hdlTit, totTips, totTits)
            ' atualTip is set to totTips as AddTip left it, making the new Tip current. With a
            ' single Tit, FirstTit and LastTit are both that Tit, and both links are 0.
            atualTip = totTips : FirstTit = atualTit : LastTit = atualTit : NextTit = 0 : BackTit = 0
            numPic = m_cur.Head.numPic : len6 = l(1) : len48 = l(2)
            ' The length of field 0 is returned; the lengths of fields 6 and 48 go out through
            ' len6 and len48.
            Return l(0)
        End Function

        ''' <summary>Appends the new record after the last Tit of Tip atualTip. Returns lenRtf0.</summary>
        Public Function addNewTitLenDoc(ByVal nomeTip As String, ByVal nomeTit As String, ByRef LastTit As Integer, ByRef NextTit As Integer,
                ByRef BackTit As Integer, ByRef totTits As Integer, ByVal atualTip As Integer, ByRef atualTit As Integer,
                ByRef numTitInTits As Integer, ByVal dataRec As String, ByVal rtf0 As String, ByVal rtf6 As String,
                ByRef len6 As Integer, ByVal rtf48 As String, ByRef len48 As Integer, ByVal subsidia As String,
                ByVal subsidiariaDeQuem As String, ByVal empresaPubPrivada As String, ByVal mail As String,
                ByVal movel As String, ByVal comercial As String, ByVal site As String, ByVal nbrEmpresas As String,
                ByVal nbrServosEscala As String, ByVal dataPerfil As String, ByVal nbrEmpregaSubsidiarias As String,
                ByVal nbrSubsidiarias As String, ByVal faturacaoAno As String, ByVal lucroAno As String,
                ByVal fimAnoFiscal As Date, ByRef numPic As Integer, ByRef totalTitsInTip As Integer, ByVal hdlTip As Short,
                ByVal hdlTit As Short, ByVal hdlRtf0 As Short, ByVal hdlRtf6 As Short, ByVal hdlRtf48 As Short) As Integer
            ' Same record preparation as addNewTipLenDoc, but here the record joins the existing
            ' Tip atualTip.
            Dim l() As Integer = SetMain(NewTitData(), nomeTit, New String() {subsidia, subsidiariaDeQuem, empresaPubPrivada, mail, movel, comercial, site, nbrEmpresas, nbrServosEscala, dataPerfil, nbrEmpregaSubsidiarias, nbrSubsidiarias, faturacaoAno, lucroAno},
                                         New Date() {fimAnoFiscal}, New Short() {hdlRtf0, hdlRtf6, hdlRtf48}, New String() {rtf0, rtf6, rtf48})
            m_cur.Head.DataRec = dataRec
            ' AddTit returns the new Tit's number.
            atualTit = AddTit(nomeTip, atualTip, hdlTip, hdlTit, totTits)
            ' BackTit and numTitInTits are read from m_cur after AddTit, so they hold the values
            ' AddTit left. NextTit is 0 because the new Tit follows the Tip's last one.
            LastTit = atualTit : NextTit = 0 : BackTit = m_cur.Head.BackTit : numTitInTits = m_cur.Head.numTitInTits
            ' totalTitsInTip is copied from the new Tit's numTitInTits, since the record is
            ' appended after the last Tit of the Tip.
            totalTitsInTip = numTitInTits : numPic = m_cur.Head.numPic : len6 = l(1) : len48 = l(2)
            Return l(0)
        End Function

        ''' <summary>
        ''' Saves changes to the existing Tit atualTit of Tip atualTip. It passes the same 14-text,
        ''' one-date and three-rtf arrays as the add methods and reports the three main-field
        ''' lengths through len0, len6 and len48.
        ''' </summary>
        Public Sub upDateRecord(ByVal nomeTip As String, ByVal nomeTit As String, ByVal atualTip As Integer, ByVal atualTit As Integer,
                ByVal rtf0 As String, ByRef len0 As Integer, ByVal rtf6 As String, ByRef len6 As Integer,
                ByVal rtf48 As String, ByRef len48 As Integer, ByVal subsidia As String, ByVal subsidiariaDeQuem As String,
                ByVal empresaPubPrivada As String, ByVal mail As String, ByVal movel As String, ByVal comercial As String,
                ByVal site As String, ByVal nbrEmpresas As String, ByVal nbrServosEscala As String, ByVal dataPerfil As String,
                ByVal nbrEmpregaSubsidiarias As String, ByVal nbrSubsidiarias As String, ByVal faturacaoAno As String,
                ByVal lucroAno As String, ByVal fimAnoFiscal As Date, ByVal hdlTip As Short, ByVal hdlTit As Short,
                ByVal hdlRtf0 As Short, ByVal hdlRtf6 As Short, ByVal hdlRtf48 As Short)
            ' Handles and rtf strings follow MainFields order, and texts follow the Texts order of
            ' GetTitRec.
            Dim l() As Integer = SaveRecord(nomeTip, nomeTit, atualTip, atualTit, New String() {subsidia, subsidiariaDeQuem, empresaPubPrivada, mail, movel, comercial, site, nbrEmpresas, nbrServosEscala, dataPerfil, nbrEmpregaSubsidiarias, nbrSubsidiarias, faturacaoAno, lucroAno},
                                              New Date() {fimAnoFiscal}, hdlTip, hdlTit, New Short() {hdlRtf0, hdlRtf6, hdlRtf48}, New String() {rtf0, rtf6, rtf48})
            ' l(0), l(1) and l(2) are the lengths of fields 0, 6 and 48.
            len0 = l(0) : len6 = l(1) : len48 = l(2)
        End Sub

        ''' <summary>Writes fields 31-47 and then the whole current record as Tit atualTit.</summary>
        Public Sub addNewRtfs3(ByVal atualTit As Integer, ByVal rtf31 As String, ByRef len31 As Integer,
                ByVal rtf32 As String, ByRef len32 As Integer, ByVal rtf33 As String, ByRef len33 As Integer,
                ByVal rtf34 As String, ByRef len34 As Integer, ByVal rtf35 As String, ByRef len35 As Integer,
                ByVal rtf36 As String, ByRef len36 As Integer, ByVal rtf37 As String, ByRef len37 As Integer,
                ByVal rtf38 As String, ByRef len38 As Integer, ByVal rtf39 As String, ByRef len39 As Integer,
                ByVal rtf40 As String, ByRef len40 As Integer, ByVal rtf41 As String, ByRef len41 As Integer,
                ByVal rtf42 As String, ByRef len42 As Integer, ByVal rtf43 As String, ByRef len43 As Integer,
                ByVal rtf44 As String, ByRef len44 As Integer, ByVal rtf45 As String, ByRef len45 As Integer,
                ByVal rtf46 As String, ByRef len46 As Integer, ByVal rtf47 As String, ByRef len47 As Integer,
                ByVal hdlTit As Short, ByVal hdlRtf31 As Short, ByVal hdlRtf32 As Short, ByVal hdlRtf33 As Short,
                ByVal hdlRtf34 As Short, ByVal hdlRtf35 As Short, ByVal hdlRtf36 As Short, ByVal hdlRtf37 As Short,
                ByVal hdlRtf38 As Short, ByVal hdlRtf39 As Short, ByVal hdlRtf40 As Short, ByVal hdlRtf41 As Short,
                ByVal hdlRtf42 As Short, ByVal hdlRtf43 As Short, ByVal hdlRtf44 As Short, ByVal hdlRtf45 As Short,
                ByVal hdlRtf46 As Short, ByVal hdlRtf47 As Short, ByRef stopCmd As Boolean)
            ' WriteRtfs receives the 17 strings, string k for field 31 + k through handle k, and
            ' returns their lengths in the same order: rtf31 at index 0 through rtf47 at index 16.
            Dim l() As Integer = WriteRtfs(Group3, New Short() {hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37, hdlRtf38, hdlRtf39, hdlRtf40, hdlRtf41,
                     hdlRtf42, hdlRtf43, hdlRtf44, hdlRtf45, hdlRtf46, hdlRtf47},
                                           New String() {rtf31, rtf32, rtf33, rtf34, rtf35, rtf36, rtf37, rtf38, rtf39, rtf40, rtf41, rtf42, rtf43, rtf44, rtf45, rtf46,
                     rtf47})
            len31 = l(0) : len32 = l(1) : len33 = l(2) : len34 = l(3) : len35 = l(4) : len36 = l(5) : len37 = l(6)
            len38 = l(7) : len39 = l(8) : len40 = l(9) : len41 = l(10) : len42 = l(11) : len43 = l(12) : len44 = l(13)
            len45 = l(14) : len46 = l(15) : len47 = l(16)
            ' The Tit record is written after WriteRtfs, so it holds m_cur as WriteRtfs left it.
            ' m_cur is written at atualTit, so atualTit has to be the Tit that m_cur was loaded or
            ' built for, or another Tit's slot is overwritten.
            PutTitRec(hdlTit, atualTit, m_cur)
            ' stopCmd is set to False after the write.
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Update path for fields 31 to 47. It is the same operation as addNewRtfs3, which it calls
        ''' with hdlTit moved from first place to just after len47.
        ''' </summary>
        Public Sub atualizarRtfs3(ByVal hdlTit As Short, ByVal atualTit As Integer, ByVal rtf31 As String, ByRef len31 As Integer,
                ByVal rtf32 As String, ByRef len32 As Integer, ByVal rtf33 As String, ByRef len33 As Integer,
                ByVal rtf34 As String, ByRef len34 As Integer, ByVal rtf35 As String, ByRef len35 As Integer,
                ByVal rtf36 As String, ByRef len36 As Integer, ByVal rtf37 As String, ByRef len37 As Integer,
                ByVal rtf38 As String, ByRef len38 As Integer, ByVal rtf39 As String, ByRef len39 As Integer,
                ByVal rtf40 As String, ByRef len40 As Integer, ByVal rtf41 As String, ByRef len41 As Integer,
                ByVal rtf42 As String, ByRef len42 As Integer, ByVal rtf43 As String, ByRef len43 As Integer,
                ByVal rtf44 As String, ByRef len44 As Integer, ByVal rtf45 As String, ByRef len45 As Integer,
                ByVal rtf46 As String, ByRef len46 As Integer, ByVal rtf47 As String, ByRef len47 As Integer,
                ByVal hdlRtf31 As Short, ByVal hdlRtf32 As Short, ByVal hdlRtf33 As Short, ByVal hdlRtf34 As Short,
                ByVal hdlRtf35 As Short, ByVal hdlRtf36 As Short, ByVal hdlRtf37 As Short, ByVal hdlRtf38 As Short,
                ByVal hdlRtf39 As Short, ByVal hdlRtf40 As Short, ByVal hdlRtf41 As Short, ByVal hdlRtf42 As Short,
                ByVal hdlRtf43 As Short, ByVal hdlRtf44 As Short, ByVal hdlRtf45 As Short, ByVal hdlRtf46 As Short,
                ByVal hdlRtf47 As Short, ByRef stopCmd As Boolean)
            ' There is no separate update logic: the 17 rtf strings are rewritten and the whole
            ' current record is put back at atualTit.
            addNewRtfs3(atualTit, rtf31, len31, rtf32, len32, rtf33, len33, rtf34, len34, rtf35, len35, rtf36, len36, rtf37, len37,
                    rtf38, len38, rtf39, len39, rtf40, len40, rtf41, len41, rtf42, len42, rtf43, len43, rtf44, len44, rtf45, len45,
                    rtf46, len46, rtf47, len47, hdlTit, hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37,
                    hdlRtf38, hdlRtf39, hdlRtf40, hdlRtf41, hdlRtf42, hdlRtf43, hdlRtf44, hdlRtf45, hdlRtf46, hdlRtf47, stopCmd)
        End Sub

        ''' <summary>Finds strSearch in cboSch's field indexSch; on a hit the record found is read
        ''' as ReadNomeTip and ReadNomeTit read it. Returns the 1-based position, or -1.</summary>
        Public Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean, ByRef atualTip As Integer, ByRef atualTit As Integer,
                ByVal totTips As Integer, ByVal totTits As Integer, ByRef FirstTit As Integer, ByRef LastTit As Integer,
                ByRef NextTit As Integer, ByRef BackTit As Integer, ByRef nomeTip As String, ByRef nomeTit As String,
                ByRef totalTitsInTip As Integer, ByRef numTitInTits As Integer, ByVal indexSch As Integer,
                ByRef dataRec As String, ByRef rtf0 As String, ByRef len0 As Integer, ByRef rtf6 As String,
                ByRef len6 As Integer, ByRef rtf48 As String, ByRef len48 As Integer, ByRef subsidia As String,
                ByRef subsidiariaDeQuem As String, ByRef empresaPubPrivada As String, ByRef mail As String,
                ByRef movel As String, ByRef comercial As String, ByRef site As String, ByRef nbrEmpresas As String,
                ByRef nbrServosEscala As String, ByRef dataPerfil As String, ByRef nbrEmpregaSubsidiarias As String,
                ByRef nbrSubsidiarias As String, ByRef faturacaoAno As String, ByRef lucroAno As String,
                ByRef fimAnoFiscal As Date, ByRef numPic As Integer, ByRef recNumber As String, ByVal hdlTip As Short,
                ByVal hdlTit As Short, ByVal hdlRtf0 As Short, ByVal hdlRtf6 As Short, ByVal hdlRtf48 As Short,
                ByRef stopCmd As Boolean) As Integer
            ' tip and tit receive the position of the hit from SearchRecords; atualTip and
            ' atualTit change only on a hit.
            Dim tip, tit As Integer
            ' SearchRecords gets the current Tip and Tit, the direction yForward, totTips and the
            ' three main handles in MainFields order. indexSch is the cboSch position that
            ' SearchIn maps to a field.
            Dim pos As Integer = SearchRecords(strSearch, yForward, atualTip, atualTit, totTips, indexSch, hdlTip, hdlTit,
                                               New Short() {hdlRtf0, hdlRtf6, hdlRtf48}, tip, tit)
            ' Only a positive pos counts as a hit. On -1 or 0, every ByRef output except stopCmd
            ' keeps the value it came in with.
            If pos > 0 Then
                atualTip = tip
                atualTit = tit
                ' The Tip is read first, for its FirstTit, LastTit, total and name. ReadNomeTit
                ' then makes the found Tit current, so later ReadRtfs3 calls read that Tit.
                nomeTip = ReadNomeTip(tip, FirstTit, LastTit, totalTitsInTip, hdlTip)
                nomeTit = ReadNomeTit(tit, NextTit, BackTit, numTitInTits, dataRec, rtf0, len0, rtf6, len6, rtf48, len48,
                                      subsidia, subsidiariaDeQuem, empresaPubPrivada, mail, movel, comercial, site,
                                      nbrEmpresas, nbrServosEscala, dataPerfil, nbrEmpregaSubsidiarias, nbrSubsidiarias,
                                      faturacaoAno, lucroAno, fimAnoFiscal, numPic, hdlTit, hdlRtf0, hdlRtf6, hdlRtf48)
                ' recNumber is the Tit number as text; for example, tit 57 gives "57".
                recNumber = CStr(tit)
            End If
            ' stopCmd is reset to False whether or not anything was found.
            stopCmd = False
            ' The position from SearchRecords is returned unchanged, so the caller applies the
            ' same pos > 0 test.
            Return pos
        End Function

    End Class

End Namespace
