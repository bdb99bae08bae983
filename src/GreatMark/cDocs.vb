Namespace Global.GreatMark

    ''' <summary>
    ''' The Documentos store (doDoc): files bdDocTips, bdDocTits and bdDocRtfs in udtDoc.path.
    ''' Everything is the shared Tip/Tit store; a title has no fields of its own.
    ''' </summary>
    Public Class cDocs
        Inherits TipTitStore(Of ValueTuple)

        Public Sub New()
            MyBase.New("bdDoc")
        End Sub

        Friend Sub openFiles(ByRef udt As Global.DalvoVex.varDoc)
            openStore(udt.path, udt.hdlTip, udt.hdlTit, udt.hdlRtf, udt.totTips, udt.totTits)
        End Sub
    End Class

End Namespace
