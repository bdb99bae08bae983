Namespace Global.GreatMark

    ''' <summary>
    ''' Default interface of the Documentos store: the members mDocs reaches through
    ''' CType(doDoc, _cDocs). Everything is the shared Tip/Tit store; a title has no fields of its own.
    ''' </summary>
    Public Class _cDocs
        Inherits TipTitStore(Of ValueTuple)

        Public Sub New()
            MyBase.New("bdDoc")
        End Sub
    End Class

    ''' <summary>
    ''' The Documentos store (doDoc): files bdDocTips, bdDocTits and bdDocRtfs in udtDoc.path.
    ''' </summary>
    Public Class cDocs
        Inherits _cDocs

        Friend Sub openFiles(ByRef udt As Global.DalvoVex.varDoc)
            openStore(udt.path, udt.hdlTip, udt.hdlTit, udt.hdlRtf, udt.totTips, udt.totTits)
        End Sub
    End Class

End Namespace
