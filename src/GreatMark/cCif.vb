Namespace Global.GreatMark

    Public Class cCif

    End Class

End Namespace
