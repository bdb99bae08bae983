Namespace Global.GreatMark

    ''' <summary>The Expressões store: files bdExpTips and bdExpRtfs in udtExp.path.</summary>
    Public Class csExp
        Inherits _csAbrExp

        Public Sub New()
            MyBase.New("bdExp")
        End Sub

        ''' <summary>
        ''' Opens (or creates) the store in udt.path and sets its handles and number of records.
        ''' Friend, as typExp is a type of the Friend module eModule.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As Global.DalvoVex.eModule.typExp)
            openStore(udt.path, udt.hdlTip, udt.hdlRtf, udt.totTips)
        End Sub

    End Class

End Namespace
