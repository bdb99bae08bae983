Namespace Global.GreatMark

    Public Class csAbr

    End Class

End Namespace
