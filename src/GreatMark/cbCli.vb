Namespace Global.GreatMark

    ''' <summary>
    ''' The Clientes store (mClientes): one Tit a client with rtfDoc (field 0) and Rtf1..42, 29 text
    ''' fields, four dates and the photo numPic. The logic is RtfFieldsStore's; this class gives the
    ''' record layout, the field groups of the form's calls and cboSch's kinds. The combo-list calls
    ''' of mClientes put the handles first.
    ''' </summary>
    Public Class cbCli
        Inherits RtfFieldsStore

        ''' <summary>
        ''' Fixed layout of one Tit record as FileGet and FilePut read and write it at a record
        ''' number. VBFixedString gives each text a set width: a longer value is cut to that width
        ''' on write and a shorter one is padded. The widths and the order of the members fix the
        ''' size that TitRecLen returns, so changing either changes how every stored record is read.
        ''' The 29 strings, in declaration order, are Texts(0) to Texts(28) everywhere in this
        ''' class.
        ''' </summary>
        Private Structure typCliTit
            ''' <summary>
            ''' Shared header. The code here reads Name, NextTit, BackTit, numTitInTits, DataRec and
            ''' numPic from it, and sets DataRec on new records.
            ''' </summary>
            Public Head As TitHead
            <VBFixedString(33)> Public t0Descricao As String
            <VBFixedString(16)> Public t0Movel As String
            <VBFixedString(16)> Public t0Comercial As String
            <VBFixedString(23)> Public t0Cidade As String
            <VBFixedString(23)> Public t0Pais As String
            <VBFixedString(23)> Public t0Morada As String
            <VBFixedString(63)> Public t0Mail As String
            <VBFixedString(63)> Public t0Site As String
            <VBFixedString(63)> Public t1NomeRespo As String
            <VBFixedString(33)> Public t1Cargo As String
            <VBFixedString(33)> Public t1Telef As String
            <VBFixedString(23)> Public t1Mora As String
            <VBFixedString(6)> Public t1Altura As String
            <VBFixedString(6)> Public t1Peso As String
            <VBFixedString(23)> Public t1LocNasce As String
            <VBFixedString(63)> Public t1Mail As String
            <VBFixedString(63)> Public t1Site As String
            <VBFixedString(16)> Public t1EstadoCivil As String
            <VBFixedString(63)> Public t2NomeMulher As String
            <VBFixedString(33)> Public t2NivelMulher As String
            <VBFixedString(129)> Public t3Mentores As String
            <VBFixedString(23)> Public t3EmpresaNome As String
            <VBFixedString(33)> Public t3EmpresaMorada As String
            <VBFixedString(23)> Public t3LastEmpresaNome As String
            <VBFixedString(33)> Public t3LastEmpresaMorada As String
            <VBFixedString(16)> Public t7capitalSocial As String
            <VBFixedString(63)> Public t7AreaAtividade As String
            <VBFixedString(16)> Public t7numEmpregados As String
            <VBFixedString(12)> Public t7CAE As String
            ''' <summary>
            ''' The four dates, in this order, are Dates(0) to Dates(3) and the DateValue 0 to 3
            ''' entries of schKinds. For example, DateValue 2 is t2NasceMulher.
            ''' </summary>
            Public t1DataNasce As Date
            Public t1DataForma As Date
            Public t2NasceMulher As Date
            Public t7DataAtividade As Date
            ''' <summary>
            ''' VBFixedArray(42) sets the upper bound, so Pos and Lens hold 43 integers each, the
            ''' same count as RtfCount. They move as whole arrays to and from TitData.
            ''' </summary>
            <VBFixedArray(42)> Public Pos() As Integer
            <VBFixedArray(42)> Public Lens() As Integer
        End Structure

        ' cboSch: Tipo, Nome, Descrição, Móvel, Tel. Comercial, Cidade, País/Estado, Mail, Site,
        ' Financeiro (Rtf2), N.º de empregados, Notas Finais (rtfDoc), Data, Nome Responsável, Nasce
        ' responsável, Estado Civil, Cargo, Data Formatura, Telefones responsável, Nome Cônjuge,
        ' Nasce Cônjuge, Início Atividade, Área de atividade, Capital Social, N.º de empregados,
        ' Registro. Both "N.º de empregados" entries search t7numEmpregados.
        Private Shared ReadOnly schKinds() As SearchField = {New SearchField(SearchKind.TipName),
                New SearchField(SearchKind.TitName), New SearchField(SearchKind.Text, 0),
                New SearchField(SearchKind.Text, 1), New SearchField(SearchKind.Text, 2),
                New SearchField(SearchKind.Text, 3), New SearchField(SearchKind.Text, 4),
                New SearchField(SearchKind.Text, 6), New SearchField(SearchKind.Text, 7),
                New SearchField(SearchKind.Rtf, 2), New SearchField(SearchKind.Text, 27),
                New SearchField(SearchKind.Rtf, 0), New SearchField(SearchKind.DataRec),
                New SearchField(SearchKind.Text, 8), New SearchField(SearchKind.DateValue, 0),
                New SearchField(SearchKind.Text, 17), New SearchField(SearchKind.Text, 9),
                New SearchField(SearchKind.DateValue, 1), New SearchField(SearchKind.Text, 10),
                New SearchField(SearchKind.Text, 18), New SearchField(SearchKind.DateValue, 2),
                New SearchField(SearchKind.DateValue, 3), New SearchField(SearchKind.Text, 26),
                New SearchField(SearchKind.Text, 25), New SearchField(SearchKind.Text, 27),
                New SearchField(SearchKind.RecNumber)}

        ''' <summary>
        ''' Value the base class reads as FilePrefix for this store.
        ''' </summary>
        Protected Overrides ReadOnly Property FilePrefix As String = "bdCli"
        ''' <summary>
        ''' RTF fields are numbered 0 to 42. MainFields, Group1, Group2 and Group3 together list
        ''' each of them exactly once: 2 + 14 + 15 + 12 = 43.
        ''' </summary>
        Protected Overrides ReadOnly Property RtfCount As Integer = 43
        ''' <summary>
        ''' Must equal the number of strings in typCliTit and the length of every Texts array built
        ''' in this class.
        ''' </summary>
        Protected Overrides ReadOnly Property TextCount As Integer = 29
        ''' <summary>
        ''' Must equal the four Date members and the length of the Dates arrays built here.
        ''' </summary>
        Protected Overrides ReadOnly Property DateCount As Integer = 4
        ''' <summary>
        ''' Fields 0 (rtfDoc) and 2. Every handle or text array paired with MainFields lists hdlRtf0
        ''' then hdlRtf2, and results come back at index 0 for field 0 and index 1 for field 2.
        ''' </summary>
        Protected Overrides ReadOnly Property MainFields As Integer() = {0, 2}
        ''' <summary>
        ''' Fields 1 and 3 to 15, fourteen in all. Field 2 is left out because MainFields already
        ''' carries it.
        ''' </summary>
        Protected Overrides ReadOnly Property Group1 As Integer() = {1, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15}
        ''' <summary>
        ''' Range(16, 15) yields the fifteen numbers 16 to 30.
        ''' </summary>
        Protected Overrides ReadOnly Property Group2 As Integer() = Enumerable.Range(16, 15).ToArray()
        ''' <summary>
        ''' Range(31, 12) yields 31 to 42. ReadRtfs3 and addNewRtfs3 pair these with hdlRtf31 to
        ''' hdlRtf42 by position, so index 4 of their arrays is field 35.
        ''' </summary>
        Private ReadOnly Group3 As Integer() = Enumerable.Range(31, 12).ToArray()

        ''' <summary>
        ''' Size of one typCliTit record. It is measured on a record built by newRec, so the fixed
        ''' arrays are dimensioned as FileGet and FilePut will see them.
        ''' </summary>
        Protected Overrides ReadOnly Property TitRecLen As Integer
            Get
                ' Len counts the fixed string widths, the dates, the header and both 43-element
                ' arrays, so the result changes whenever any of these does.
                Return Len(newRec())
            End Get
        End Property

        ''' <summary>
        ''' Builds an empty record with Pos and Lens dimensioned 0 to 42. GetTitRec and PutTitRec
        ''' both start from it, so their file calls work on arrays of the declared fixed size.
        ''' </summary>
        Private Function newRec() As typCliTit
            Dim s As New typCliTit
            ReDim s.Pos(42)
            ReDim s.Lens(42)
            Return s
        End Function

        ''' <summary>
        ''' Maps a cboSch index to its entry in schKinds with no range check. schKinds has 26
        ''' entries, so indexSch must be 0 to 25; any other value raises IndexOutOfRangeException.
        ''' For example, index 9 gives the Rtf search on field 2, and indexes 10 and 24 both give
        ''' Text 27.
        ''' </summary>
        Protected Overrides Function SearchIn(ByVal indexSch As Integer) As SearchField
            Return schKinds(indexSch)
        End Function

        ''' <summary>
        ''' Reads record n from the Tit file and unpacks it into TitData, the shape the overridden
        ''' methods exchange with RtfFieldsStore.
        ''' </summary>
        Protected Overrides Function GetTitRec(ByVal hdlTit As Short, ByVal n As Integer) As TitData
            Dim s As typCliTit = newRec()
            ' n is the record number in the random-access file open on hdlTit. s comes from newRec
            ' so its arrays are ready to be filled.
            FileGet(hdlTit, s, n)
            Dim d As New TitData
            d.Head = s.Head
            ' This order is the Texts index contract. It must match PutTitRec, the Text entries of
            ' schKinds and the string arrays built by the public methods, or values land in the
            ' wrong field.
            d.Texts = New String() {s.t0Descricao, s.t0Movel, s.t0Comercial, s.t0Cidade, s.t0Pais, s.t0Morada,
                    s.t0Mail, s.t0Site, s.t1NomeRespo, s.t1Cargo, s.t1Telef, s.t1Mora, s.t1Altura, s.t1Peso,
                    s.t1LocNasce, s.t1Mail, s.t1Site, s.t1EstadoCivil, s.t2NomeMulher, s.t2NivelMulher, s.t3Mentores,
                    s.t3EmpresaNome, s.t3EmpresaMorada, s.t3LastEmpresaNome, s.t3LastEmpresaMorada,
                    s.t7capitalSocial, s.t7AreaAtividade, s.t7numEmpregados, s.t7CAE}
            ' Same order as the Date members of typCliTit.
            d.Dates = New Date() {s.t1DataNasce, s.t1DataForma, s.t2NasceMulher, s.t7DataAtividade}
            ' Array assignment shares the arrays rather than copying them. Because s is local,
            ' TitData ends up holding the arrays read from the file.
            d.Pos = s.Pos
            d.Lens = s.Lens
            Return d
        End Function

        ''' <summary>
        ''' Inverse of GetTitRec: packs TitData into a typCliTit and writes it as record n. d.Texts
        ''' needs at least 29 entries and d.Dates at least 4; otherwise IndexOutOfRangeException is
        ''' raised before anything is written.
        ''' </summary>
        Protected Overrides Sub PutTitRec(ByVal hdlTit As Short, ByVal n As Integer, ByVal d As TitData)
            Dim s As typCliTit = newRec()
            s.Head = d.Head
            ' When FilePut writes each string, it is cut or padded to its member's fixed width, so
            ' text past the width is lost without an error.
            s.t0Descricao = d.Texts(0) : s.t0Movel = d.Texts(1) : s.t0Comercial = d.Texts(2)
            s.t0Cidade = d.Texts(3) : s.t0Pais = d.Texts(4) : s.t0Morada = d.Texts(5)
            s.t0Mail = d.Texts(6) : s.t0Site = d.Texts(7) : s.t1NomeRespo = d.Texts(8)
            s.t1Cargo = d.Texts(9) : s.t1Telef = d.Texts(10) : s.t1Mora = d.Texts(11)
            s.t1Altura = d.Texts(12) : s.t1Peso = d.Texts(13) : s.t1LocNasce = d.Texts(14)
            s.t1Mail = d.Texts(15) : s.t1Site = d.Texts(16) : s.t1EstadoCivil = d.Texts(17)
            s.t2NomeMulher = d.Texts(18) : s.t2NivelMulher = d.Texts(19) : s.t3Mentores = d.Texts(20)
            s.t3EmpresaNome = d.Texts(21) : s.t3EmpresaMorada = d.Texts(22) : s.t3LastEmpresaNome = d.Texts(23)
            s.t3LastEmpresaMorada = d.Texts(24) : s.t7capitalSocial = d.Texts(25) : s.t7AreaAtividade = d.Texts(26)
            s.t7numEmpregados = d.Texts(27) : s.t7CAE = d.Texts(28)
            s.t1DataNasce = d.Dates(0) : s.t1DataForma = d.Dates(1) : s.t2NasceMulher = d.Dates(2) : s.t7DataAtividade = d.Dates(3)
            ' The arrays from d replace the 43-element ones that newRec made.
            s.Pos = d.Pos
            s.Lens = d.Lens
            ' Writes the whole record at position n, replacing what was there.
            FilePut(hdlTit, s, n)
        End Sub

        ''' <summary>
        ''' Passes the caller's udt to OpenStore and stores the result back through ByRef. The cast
        ''' raises InvalidCastException if OpenStore returns any other type.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As DalvoVex.typClientes)
            udt = CType(OpenStore(udt), DalvoVex.typClientes)
        End Sub

        ''' <summary>Reads Tit atualTit (it becomes the current record for the readRtfs calls).</summary>
        Public Function ReadNomeTit(ByVal atualTit As Integer, ByRef NextTit As Integer, ByRef BackTit As Integer,
                ByRef numTitInTits As Integer, ByRef dataRec As String, ByRef rtf0 As String, ByRef len0 As Integer,
                ByRef rtf2 As String, ByRef len2 As Integer, ByRef t0Descricao As String, ByRef t0Movel As String,
                ByRef t0Comercial As String, ByRef t0Cidade As String, ByRef t0Pais As String,
                ByRef t0Morada As String, ByRef t0Mail As String, ByRef t0Site As String,
                ByRef t1NomeRespo As String, ByRef t1Cargo As String, ByRef t1Telef As String,
                ByRef t1Mora As String, ByRef t1Altura As String, ByRef t1Peso As String, ByRef t1LocNasce As String,
                ByRef t1Mail As String, ByRef t1Site As String, ByRef t1EstadoCivil As String,
                ByRef t2NomeMulher As String, ByRef t2NivelMulher As String, ByRef t3Mentores As String,
                ByRef t3EmpresaNome As String, ByRef t3EmpresaMorada As String, ByRef t3LastEmpresaNome As String,
                ByRef t3LastEmpresaMorada As String, ByRef t7capitalSocial As String,
                ByRef t7AreaAtividade As String, ByRef t7numEmpregados As String, ByRef t7CAE As String,
                ByRef t1DataNasce As Date, ByRef t1DataForma As Date, ByRef t2NasceMulher As Date,
                ByRef t7DataAtividade As Date, ByRef numPic As Integer, ByVal hdlTit As Short,
                ByVal hdlRtf0 As Short, ByVal hdlRtf2 As Short) As String
            ' ReadTitCurrent must come first because ReadRtfs takes no record number. ReadRtfs
            ' reads fields 0 and 2 of the record this call has just made current.
            Dim d As TitData = ReadTitCurrent(hdlTit, atualTit)
            Dim l() As Integer = Nothing
            ' l starts as Nothing and is filled by ReadRtfs. r and l are parallel arrays in
            ' MainFields order, so r(0) and l(0) belong to field 0, and r(1) and l(1) to field 2.
            Dim r() As String = ReadRtfs(MainFields, New Short() {hdlRtf0, hdlRtf2}, l)
            NextTit = d.Head.NextTit : BackTit = d.Head.BackTit : numTitInTits = d.Head.numTitInTits
            dataRec = d.Head.DataRec : numPic = d.Head.numPic
            rtf0 = r(0) : len0 = l(0) : rtf2 = r(1) : len2 = l(1)
            ' The outputs follow the Texts order fixed in GetTitRec, so Texts(8) is t1NomeRespo
            ' and Texts(28) is t7CAE.
            t0Descricao = d.Texts(0) : t0Movel = d.Texts(1) : t0Comercial = d.Texts(2) : t0Cidade = d.Texts(3) : t0Pais = d.Texts(4)
            t0Morada = d.Texts(5) : t0Mail = d.Texts(6) : t0Site = d.Texts(7) : t1NomeRespo = d.Texts(8) : t1Cargo = d.Texts(9)
            t1Telef = d.Texts(10) : t1Mora = d.Texts(11) : t1Altura = d.Texts(12) : t1Peso = d.Texts(13) : t1LocNasce = d.Texts(14)
            t1Mail = d.Texts(15) : t1Site = d.Texts(16) : t1EstadoCivil = d.Texts(17) : t2NomeMulher = d.Texts(18) : t2NivelMulher = d.Texts(19)
            t3Mentores = d.Texts(20) : t3EmpresaNome = d.Texts(21) : t3EmpresaMorada = d.Texts(22) : t3LastEmpresaNome = d.Texts(23) : t3LastEmpresaMorada = d.Texts(24)
            t7capitalSocial = d.Texts(25) : t7AreaAtividade = d.Texts(26) : t7numEmpregados = d.Texts(27) : t7CAE = d.Texts(28)
            t1DataNasce = d.Dates(0) : t1DataForma = d.Dates(1) : t2NasceMulher = d.Dates(2) : t7DataAtividade = d.Dates(3)
            ' Only the Tit's name is returned; every other value goes out through the ByRef
            ' parameters.
            Return d.Head.Name
        End Function

        ''' <summary>
        ''' Reads RTF fields 31 to 42 of the current record. Call it after ReadNomeTit, which
        ''' searchFirstPos also calls, so that the current record is the Tit wanted.
        ''' </summary>
        Public Sub ReadRtfs3(ByRef rtf31 As String, ByRef len31 As Integer, ByRef rtf32 As String,
                ByRef len32 As Integer, ByRef rtf33 As String, ByRef len33 As Integer, ByRef rtf34 As String,
                ByRef len34 As Integer, ByRef rtf35 As String, ByRef len35 As Integer, ByRef rtf36 As String,
                ByRef len36 As Integer, ByRef rtf37 As String, ByRef len37 As Integer, ByRef rtf38 As String,
                ByRef len38 As Integer, ByRef rtf39 As String, ByRef len39 As Integer, ByRef rtf40 As String,
                ByRef len40 As Integer, ByRef rtf41 As String, ByRef len41 As Integer, ByRef rtf42 As String,
                ByRef len42 As Integer, ByVal hdlRtf31 As Short, ByVal hdlRtf32 As Short, ByVal hdlRtf33 As Short,
                ByVal hdlRtf34 As Short, ByVal hdlRtf35 As Short, ByVal hdlRtf36 As Short, ByVal hdlRtf37 As Short,
                ByVal hdlRtf38 As Short, ByVal hdlRtf39 As Short, ByVal hdlRtf40 As Short, ByVal hdlRtf41 As Short,
                ByVal hdlRtf42 As Short, ByRef stopCmd As Boolean)
            Dim l() As Integer = Nothing
            ' The handles must be listed in Group3 order. r and l come back in that same order,
            ' with index k holding field 31 + k, so r(11) is field 42.
            Dim r() As String = ReadRtfs(Group3, New Short() {hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37, hdlRtf38, hdlRtf39, hdlRtf40, hdlRtf41, hdlRtf42}, l)
            rtf31 = r(0) : len31 = l(0) : rtf32 = r(1) : len32 = l(1) : rtf33 = r(2) : len33 = l(2) : rtf34 = r(3) : len34 = l(3)
            rtf35 = r(4) : len35 = l(4) : rtf36 = r(5) : len36 = l(5) : rtf37 = r(6) : len37 = l(6) : rtf38 = r(7) : len38 = l(7)
            rtf39 = r(8) : len39 = l(8) : rtf40 = r(9) : len40 = l(9) : rtf41 = r(10) : len41 = l(10) : rtf42 = r(11) : len42 = l(11)
            ' Set to False on return; nothing in this method sets it True.
            stopCmd = False
        End Sub

        ''' <summary>Appends a Tip whose first Tit is the new record. Returns lenRtf0.</summary>
        Public Function addNewTipLenDoc(ByVal nomeTip As String, ByVal nomeTit As String, ByRef FirstTit As Integer,
                ByRef LastTit As Integer, ByRef NextTit As Integer, ByRef BackTit As Integer,
                ByRef totTips As Integer, ByRef totTits As Integer, ByRef atualTip As Integer,
                ByRef atualTit As Integer, ByVal dataRec As String, ByVal rtf0 As String, ByVal rtf2 As String,
                ByRef len2 As Integer, ByVal t0Descricao As String, ByVal t0Movel As String,
                ByVal t0Comercial As String, ByVal t0Cidade As String, ByVal t0Pais As String,
                ByVal t0Morada As String, ByVal t0Mail As String, ByVal t0Site As String,
                ByVal t1NomeRespo As String, ByVal t1Cargo As String, ByVal t1Telef As String,
                ByVal t1Mora As String, ByVal t1Altura As String, ByVal t1Peso As String, ByVal t1LocNasce As String,
                ByVal t1Mail As String, ByVal t1Site As String, ByVal t1EstadoCivil As String,
                ByVal t2NomeMulher As String, ByVal t2NivelMulher As String, ByVal t3Mentores As String,
                ByVal t3EmpresaNome As String, ByVal t3EmpresaMorada As String, ByVal t3LastEmpresaNome As String,
                ByVal t3LastEmpresaMorada As String, ByVal t7capitalSocial As String,
                ByVal t7AreaAtividade As String, ByVal t7numEmpregados As String, ByVal t7CAE As String,
                ByVal t1DataNasce As Date, ByVal t1DataForma As Date, ByVal t2NasceMulher As Date,
                ByVal t7DataAtividade As Date, ByRef numPic As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short,
                ByVal hdlRtf0 As Short, ByVal hdlRtf2 As Short) As Integer
            ' SetMain starts from an empty TitData and gets the name, the 29 texts, the 4 dates,
            ' and the handles and texts of fields 0 and 2 in MainFields order. It returns one
            ' length per field: l(0) for rtf0 and l(1) for rtf2.
            Dim l() As Integer = SetMain(NewTitData(), nomeTit, New String() {t0Descricao, t0Movel, t0Comercial, t0Cidade, t0Pais, t0Morada, t0Mail, t0Site, t1NomeRespo,
                    t1Cargo, t1Telef, t1Mora, t1Altura, t1Peso, t1LocNasce, t1Mail, t1Site, t1EstadoCivil,
                    t2NomeMulher, t2NivelMulher, t3Mentores, t3EmpresaNome, t3EmpresaMorada, t3LastEmpresaNome,
                    t3LastEmpresaMorada, t7capitalSocial, t7AreaAtividade, t7numEmpregados, t7CAE},
                    New Date() {t1DataNasce, t1DataForma, t2NasceMulher, t7DataAtividade}, New Short() {hdlRtf0,
                    hdlRtf2}, New String() {rtf0, rtf2})
            ' dataRec is not among SetMain's arguments, so it is set on m_cur after SetMain and
            ' before AddTip runs.
            m_cur.Head.DataRec = dataRec
            ' AddTip receives totTips and totTits along with both handles and returns the number
            ' of the new Tit.
            atualTit = AddTip(nomeTip, hdlTip, hdlTit, totTips, totTits)
            ' atualTip takes totTips as AddTip leaves it, so the new Tip is treated as the last
            ' one: if totTips goes from 5 to 6, atualTip is 6. The new Tit is the only Tit of its
            ' Tip, so it is both first and last, and both neighbour links are set to 0.
            atualTip = totTips : FirstTit = atualTit : LastTit = atualTit : NextTit = 0 : BackTit = 0
            ' numPic is read back from m_cur's header rather than passed in, so the caller gets
            ' the value m_cur carries after SetMain and AddTip.
            numPic = m_cur.Head.numPic : len2 = l(1)
            ' The length of field 0 is the return value because this method has no len0 parameter.
            Return l(0)
        End Function

        ''' <summary>Appends the new record after the last Tit of Tip atualTip. Returns lenRtf0.</summary>
        Public Function addNewTitLenDoc(ByVal nomeTip As String, ByVal nomeTit As String, ByRef LastTit As Integer,
                ByRef NextTit As Integer, ByRef BackTit As Integer, ByRef totTits As Integer,
                ByVal atualTip As Integer, ByRef atualTit As Integer, ByRef numTitInTits As Integer,
                ByVal dataRec As String, ByVal rtf0 As String, ByVal rtf2 As String, ByRef len2 As Integer,
                ByVal t0Descricao As String, ByVal t0Movel As String, ByVal t0Comercial As String,
                ByVal t0Cidade As String, ByVal t0Pais As String, ByVal t0Morada As String, ByVal t0Mail As String,
                ByVal t0Site As String, ByVal t1NomeRespo As String, ByVal t1Cargo As String,
                ByVal t1Telef As String, ByVal t1Mora As String, ByVal t1Altura As String, ByVal t1Peso As String,
                ByVal t1LocNasce As String, ByVal t1Mail As String, ByVal t1Site As String,
                ByVal t1EstadoCivil As String, ByVal t2NomeMulher As String, ByVal t2NivelMulher As String,
                ByVal t3Mentores As String, ByVal t3EmpresaNome As String, ByVal t3EmpresaMorada As String,
                ByVal t3LastEmpresaNome As String, ByVal t3LastEmpresaMorada As String,
                ByVal t7capitalSocial As String, ByVal t7AreaAtividade As String, ByVal t7numEmpregados As String,
                ByVal t7CAE As String, ByVal t1DataNasce As Date, ByVal t1DataForma As Date,
                ByVal t2NasceMulher As Date, ByVal t7DataAtividade As Date, ByRef numPic As Integer,
                ByRef totalTitsInTip As Integer, ByVal hdlTip As Short, ByVal hdlTit As Short,
                ByVal hdlRtf0 As Short, ByVal hdlRtf2 As Short) As Integer
            ' Same packing as in addNewTipLenDoc. The two must list texts and dates in the same
            ' order as GetTitRec.
            Dim l() As Integer = SetMain(NewTitData(), nomeTit, New String() {t0Descricao, t0Movel, t0Comercial, t0Cidade, t0Pais, t0Morada, t0Mail, t0Site, t1NomeRespo,
                    t1Cargo, t1Telef, t1Mora, t1Altura, t1Peso, t1LocNasce, t1Mail, t1Site, t1EstadoCivil,
                    t2NomeMulher, t2NivelMulher, t3Mentores, t3EmpresaNome, t3EmpresaMorada, t3LastEmpresaNome,
                    t3LastEmpresaMorada, t7capitalSocial, t7AreaAtividade, t7numEmpregados, t7CAE},
                    New Date() {t1DataNasce, t1DataForma, t2NasceMulher, t7DataAtividade}, New Short() {hdlRtf0,
                    hdlRtf2}, New String() {rtf0, rtf2})
            ' As in addNewTipLenDoc, dataRec goes on m_cur before AddTit runs.
            m_cur.Head.DataRec = dataRec
            ' atualTip is passed by value, so the current Tip stays the same. The new Tit's number
            ' comes back as the result.
            atualTit = AddTit(nomeTip, atualTip, hdlTip, hdlTit, totTits)
            ' The new Tit is appended at the end, so it becomes LastTit with NextTit 0. BackTit
            ' and numTitInTits come from the header m_cur carries after AddTit.
            LastTit = atualTit : NextTit = 0 : BackTit = m_cur.Head.BackTit : numTitInTits = m_cur.Head.numTitInTits
            ' The Tip's total is taken from the new Tit's numTitInTits because the Tit was
            ' appended last. For example, a Tip with 3 Tits gets a fourth whose numTitInTits is 4,
            ' making totalTitsInTip 4.
            totalTitsInTip = numTitInTits : numPic = m_cur.Head.numPic : len2 = l(1)
            Return l(0)
        End Function

        Public Sub upDateRecord(ByVal nomeTip As String, ByVal nomeTit As String, ByVal atualTip As Integer,
                ByVal atualTit As Integer, ByVal rtf0 As String, ByRef len0 As Integer, ByVal rtf2 As String,
                ByRef len2 As Integer, ByVal t0Descricao As String, ByVal t0Movel As String,
                ByVal t0Comercial As String, ByVal t0Cidade As String, ByVal t0Pais As String,
                ByVal t0Morada As String, ByVal t0Mail As String, ByVal t0Site As String,
                ByVal t1NomeRespo As String, ByVal t1Cargo As String, ByVal t1Telef As String,
                ByVal t1Mora As String, ByVal t1Altura As String, ByVal t1Peso As String, ByVal t1LocNasce As String,
                ByVal t1Mail As String, ByVal t1Site As String, ByVal t1EstadoCivil As String,
                ByVal t2NomeMulher As String, ByVal t2NivelMulher As String, ByVal t3Mentores As String,
                ByVal t3EmpresaNome As String, ByVal t3EmpresaMorada As String, ByVal t3LastEmpresaNome As String,
                ByVal t3LastEmpresaMorada As String, ByVal t7capitalSocial As String,
                ByVal t7AreaAtividade As String, ByVal t7numEmpregados As String, ByVal t7CAE As String,
                ByVal t1DataNasce As Date, ByVal t1DataForma As Date, ByVal t2NasceMulher As Date,
                ByVal t7DataAtividade As Date, ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf0 As Short,
                ByVal hdlRtf2 As Short)
            ' SaveRecord gets both names, the current positions, the 29 texts in Texts order, the
            ' 4 dates, and the handles and texts of fields 0 and 2. Fields 31 to 42 are not among
            ' them; atualizarRtfs3 handles those.
            Dim l() As Integer = SaveRecord(nomeTip, nomeTit, atualTip, atualTit, New String() {t0Descricao, t0Movel, t0Comercial, t0Cidade, t0Pais, t0Morada, t0Mail, t0Site, t1NomeRespo,
                    t1Cargo, t1Telef, t1Mora, t1Altura, t1Peso, t1LocNasce, t1Mail, t1Site, t1EstadoCivil,
                    t2NomeMulher, t2NivelMulher, t3Mentores, t3EmpresaNome, t3EmpresaMorada, t3LastEmpresaNome,
                    t3LastEmpresaMorada, t7capitalSocial, t7AreaAtividade, t7numEmpregados, t7CAE},
                    New Date() {t1DataNasce, t1DataForma, t2NasceMulher, t7DataAtividade}, hdlTip, hdlTit,
                    New Short() {hdlRtf0, hdlRtf2}, New String() {rtf0, rtf2})
            ' Lengths come back in MainFields order: l(0) for rtfDoc and l(1) for field 2.
            len0 = l(0) : len2 = l(1)
        End Sub

        ''' <summary>Writes fields 31-42 and then the whole current record as Tit atualTit.</summary>
        Public Sub addNewRtfs3(ByVal atualTit As Integer, ByVal rtf31 As String, ByRef len31 As Integer,
                ByVal rtf32 As String, ByRef len32 As Integer, ByVal rtf33 As String, ByRef len33 As Integer,
                ByVal rtf34 As String, ByRef len34 As Integer, ByVal rtf35 As String, ByRef len35 As Integer,
                ByVal rtf36 As String, ByRef len36 As Integer, ByVal rtf37 As String, ByRef len37 As Integer,
                ByVal rtf38 As String, ByRef len38 As Integer, ByVal rtf39 As String, ByRef len39 As Integer,
                ByVal rtf40 As String, ByRef len40 As Integer, ByVal rtf41 As String, ByRef len41 As Integer,
                ByVal rtf42 As String, ByRef len42 As Integer, ByVal hdlTit As Short, ByVal hdlRtf31 As Short,
                ByVal hdlRtf32 As Short, ByVal hdlRtf33 As Short, ByVal hdlRtf34 As Short, ByVal hdlRtf35 As Short,
                ByVal hdlRtf36 As Short, ByVal hdlRtf37 As Short, ByVal hdlRtf38 As Short, ByVal hdlRtf39 As Short,
                ByVal hdlRtf40 As Short, ByVal hdlRtf41 As Short, ByVal hdlRtf42 As Short, ByRef stopCmd As Boolean)
            ' WriteRtfs runs before PutTitRec, so the record written reflects m_cur as WriteRtfs
            ' leaves it.
            Dim l() As Integer = WriteRtfs(Group3, New Short() {hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37, hdlRtf38, hdlRtf39, hdlRtf40, hdlRtf41, hdlRtf42}, New String() {rtf31, rtf32, rtf33, rtf34, rtf35, rtf36, rtf37, rtf38, rtf39, rtf40, rtf41, rtf42})
            ' Lengths come back in Group3 order, from l(0) for field 31 up to l(11) for field 42.
            len31 = l(0) : len32 = l(1) : len33 = l(2) : len34 = l(3) : len35 = l(4) : len36 = l(5) : len37 = l(6) : len38 = l(7) : len39 = l(8) : len40 = l(9) : len41 = l(10) : len42 = l(11)
            ' m_cur is written whole as record atualTit. atualTit must therefore be the Tit that
            ' m_cur was read from or just added as; otherwise that Tit's data is written under
            ' another number.
            PutTitRec(hdlTit, atualTit, m_cur)
            ' Set to False on return, as in ReadRtfs3.
            stopCmd = False
        End Sub

        ''' <summary>
        ''' Same as addNewRtfs3 with hdlTit moved to the front. Every argument, including the ByRef
        ''' lengths and stopCmd, is forwarded unchanged, so both entry points write fields 31 to 42
        ''' and the record the same way.
        ''' </summary>
        Public Sub atualizarRtfs3(ByVal hdlTit As Short, ByVal atualTit As Integer, ByVal rtf31 As String,
                ByRef len31 As Integer, ByVal rtf32 As String, ByRef len32 As Integer, ByVal rtf33 As String,
                ByRef len33 As Integer, ByVal rtf34 As String, ByRef len34 As Integer, ByVal rtf35 As String,
                ByRef len35 As Integer, ByVal rtf36 As String, ByRef len36 As Integer, ByVal rtf37 As String,
                ByRef len37 As Integer, ByVal rtf38 As String, ByRef len38 As Integer, ByVal rtf39 As String,
                ByRef len39 As Integer, ByVal rtf40 As String, ByRef len40 As Integer, ByVal rtf41 As String,
                ByRef len41 As Integer, ByVal rtf42 As String, ByRef len42 As Integer, ByVal hdlRtf31 As Short,
                ByVal hdlRtf32 As Short, ByVal hdlRtf33 As Short, ByVal hdlRtf34 As Short, ByVal hdlRtf35 As Short,
                ByVal hdlRtf36 As Short, ByVal hdlRtf37 As Short, ByVal hdlRtf38 As Short, ByVal hdlRtf39 As Short,
                ByVal hdlRtf40 As Short, ByVal hdlRtf41 As Short, ByVal hdlRtf42 As Short, ByRef stopCmd As Boolean)
            addNewRtfs3(atualTit, rtf31, len31, rtf32, len32, rtf33, len33, rtf34, len34, rtf35, len35, rtf36, len36,
                    rtf37, len37, rtf38, len38, rtf39, len39, rtf40, len40, rtf41, len41, rtf42, len42, hdlTit,
                    hdlRtf31, hdlRtf32, hdlRtf33, hdlRtf34, hdlRtf35, hdlRtf36, hdlRtf37, hdlRtf38, hdlRtf39,
                    hdlRtf40, hdlRtf41, hdlRtf42, stopCmd)
        End Sub

        ''' <summary>Finds strSearch in cboSch's field indexSch; on a hit the record found is read
        ''' as ReadNomeTip and ReadNomeTit read it. Returns the 1-based position, or -1.</summary>
        Public Function searchFirstPos(ByVal strSearch As String, ByVal yForward As Boolean,
                ByRef atualTip As Integer, ByRef atualTit As Integer, ByVal totTips As Integer,
                ByVal totTits As Integer, ByRef FirstTit As Integer, ByRef LastTit As Integer,
                ByRef NextTit As Integer, ByRef BackTit As Integer, ByRef nomeTip As String, ByRef nomeTit As String,
                ByRef totalTitsInTip As Integer, ByRef numTitInTits As Integer, ByVal indexSch As Integer,
                ByRef dataRec As String, ByRef rtf0 As String, ByRef len0 As Integer, ByRef rtf2 As String,
                ByRef len2 As Integer, ByRef t0Descricao As String, ByRef t0Movel As String,
                ByRef t0Comercial As String, ByRef t0Cidade As String, ByRef t0Pais As String,
                ByRef t0Morada As String, ByRef t0Mail As String, ByRef t0Site As String,
                ByRef t1NomeRespo As String, ByRef t1Cargo As String, ByRef t1Telef As String,
                ByRef t1Mora As String, ByRef t1Altura As String, ByRef t1Peso As String, ByRef t1LocNasce As String,
                ByRef t1Mail As String, ByRef t1Site As String, ByRef t1EstadoCivil As String,
                ByRef t2NomeMulher As String, ByRef t2NivelMulher As String, ByRef t3Mentores As String,
                ByRef t3EmpresaNome As String, ByRef t3EmpresaMorada As String, ByRef t3LastEmpresaNome As String,
                ByRef t3LastEmpresaMorada As String, ByRef t7capitalSocial As String,
                ByRef t7AreaAtividade As String, ByRef t7numEmpregados As String, ByRef t7CAE As String,
                ByRef t1DataNasce As Date, ByRef t1DataForma As Date, ByRef t2NasceMulher As Date,
                ByRef t7DataAtividade As Date, ByRef numPic As Integer, ByRef recNumber As String,
                ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal hdlRtf0 As Short, ByVal hdlRtf2 As Short,
                ByRef stopCmd As Boolean) As Integer
            ' tip and tit receive the position of the hit from SearchRecords, and they are copied
            ' to atualTip and atualTit only on a hit.
            Dim tip, tit As Integer
            ' The search starts from the current atualTip and atualTit, runs in the direction
            ' yForward over totTips Tips, and gets the handles of fields 0 and 2 in MainFields
            ' order.
            Dim pos As Integer = SearchRecords(strSearch, yForward, atualTip, atualTit, totTips, indexSch, hdlTip, hdlTit,
                                               New Short() {hdlRtf0, hdlRtf2}, tip, tit)
            ' Any result of 0 or less counts as a miss. In that case this method assigns none of
            ' the record outputs, and only stopCmd is set.
            If pos > 0 Then
                atualTip = tip
                atualTit = tit
                ' The Tip is read before the Tit. ReadNomeTip fills the Tip's range and count,
                ' then ReadNomeTit makes the found Tit current, so a following ReadRtfs3 reads
                ' that Tit's fields 31 to 42.
                nomeTip = ReadNomeTip(tip, FirstTit, LastTit, totalTitsInTip, hdlTip)
                nomeTit = ReadNomeTit(tit, NextTit, BackTit, numTitInTits, dataRec, rtf0, len0, rtf2, len2,
                        t0Descricao, t0Movel, t0Comercial, t0Cidade, t0Pais, t0Morada, t0Mail, t0Site, t1NomeRespo,
                        t1Cargo, t1Telef, t1Mora, t1Altura, t1Peso, t1LocNasce, t1Mail, t1Site, t1EstadoCivil,
                        t2NomeMulher, t2NivelMulher, t3Mentores, t3EmpresaNome, t3EmpresaMorada, t3LastEmpresaNome,
                        t3LastEmpresaMorada, t7capitalSocial, t7AreaAtividade, t7numEmpregados, t7CAE, t1DataNasce,
                        t1DataForma, t2NasceMulher, t7DataAtividade, numPic, hdlTit, hdlRtf0, hdlRtf2)
                ' The record number is given as text; for example, Tit 12 gives "12".
                recNumber = CStr(tit)
            End If
            stopCmd = False
            ' Returned exactly as SearchRecords gave it.
            Return pos
        End Function

#Region "Combo lists, handles first as mClientes calls them"
        ''' <summary>
        ''' Each wrapper in this region takes the handles first and forwards to the inherited
        ''' overload, which takes them last. The swapped types make the inner call match the base
        ''' signature exactly, so a wrapper never calls itself, and ByRef arguments carry the base's
        ''' updates back to the caller.
        ''' </summary>
        Public Overloads Function displayTip(ByVal hdlTip As Short, ByVal idxJ As Integer) As String
            Return displayTip(idxJ, hdlTip)
        End Function

        ''' <summary>
        ''' numRec_InTip, numFirstTit, numNextTit and numLastTit pass through by reference and come
        ''' back as the base overload leaves them.
        ''' </summary>
        Public Overloads Function displayFirstTit(ByVal hdlTip As Short, ByVal hdlTit As Short, ByVal atualTipCBO As Integer,
                ByRef numRec_InTip As Integer, ByRef numFirstTit As Integer, ByRef numNextTit As Integer,
                ByRef numLastTit As Integer) As String
            Return displayFirstTit(atualTipCBO, numRec_InTip, numFirstTit, numNextTit, numLastTit, hdlTip, hdlTit)
        End Function

        ''' <summary>
        ''' numNextTit passes through by reference, so the value the base leaves there reaches the
        ''' caller.
        ''' </summary>
        Public Overloads Function displayTit(ByVal hdlTit As Short, ByRef numNextTit As Integer) As String
            Return displayTit(numNextTit, hdlTit)
        End Function

        ''' <summary>
        ''' backRange_FirstTit and atualTipCBO go in by value, while numNextTit, numFirstTit,
        ''' numLastTit and numRec_InTip come back by reference.
        ''' </summary>
        Public Overloads Function displayRefreshTit(ByVal hdlTit As Short, ByVal backRange_FirstTit As Integer,
                ByRef numNextTit As Integer, ByVal hdlTip As Short, ByVal atualTipCBO As Integer,
                ByRef numFirstTit As Integer, ByRef numLastTit As Integer, ByRef numRec_InTip As Integer) As String
            Return displayRefreshTit(backRange_FirstTit, numNextTit, atualTipCBO, numFirstTit, numLastTit, numRec_InTip,
                                     hdlTip, hdlTit)
        End Function

        ''' <summary>
        ''' Every argument except the handle is passed by value, and the index the base computes is
        ''' returned as it is.
        ''' </summary>
        Public Overloads Function atualTit_SelectedIndex(ByVal hdlTit As Short, ByVal iAtualTitCbo As Integer,
                ByVal numNextTit As Integer, ByVal cbo_numRec_InTip As Integer, ByVal posInCbo As Integer,
                ByVal backRange_FirstTit As Integer, ByVal iTotTilsVisCbo As Integer) As Integer
            Return atualTit_SelectedIndex(iAtualTitCbo, numNextTit, cbo_numRec_InTip, posInCbo, backRange_FirstTit,
                                          iTotTilsVisCbo, hdlTit)
        End Function

        ''' <summary>
        ''' iTotTilsVisCbo, iFirstTitVisCbo and numNextTit pass through by reference, so the base
        ''' can move the visible range and the next Tit for the caller.
        ''' </summary>
        Public Overloads Function btnUp_indexBack(ByVal hdlTit As Short, ByRef iTotTilsVisCbo As Integer,
                ByRef iFirstTitVisCbo As Integer, ByRef numNextTit As Integer, ByVal cbo_numRec_InTip As Integer,
                ByVal backRange_FirstTit As Integer, ByVal numLastTit As Integer) As Integer
            Return btnUp_indexBack(iTotTilsVisCbo, iFirstTitVisCbo, numNextTit, cbo_numRec_InTip, backRange_FirstTit,
                                   numLastTit, hdlTit)
        End Function
#End Region

    End Class

End Namespace
