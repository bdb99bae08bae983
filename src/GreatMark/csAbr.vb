Namespace Global.GreatMark

    ''' <summary>The Abreviaturas store: files bdAbrTips and bdAbrRtfs in udtAbr.path.</summary>
    Public Class csAbr
        Inherits _csAbrExp

        Public Sub New()
            MyBase.New("bdAbr")
        End Sub

        ''' <summary>
        ''' Opens (or creates) the store in udt.path and sets its handles and number of records.
        ''' Friend, as typAbr is a type of the Friend module eModule.
        ''' </summary>
        Friend Sub openFiles(ByRef udt As Global.DalvoVex.eModule.typAbr)
            openStore(udt.path, udt.hdlTip, udt.hdlRtf, udt.totTips)
        End Sub

    End Class

End Namespace
