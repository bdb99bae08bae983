Namespace Global.GreatMark

    Public Class cbCon

    End Class

End Namespace
