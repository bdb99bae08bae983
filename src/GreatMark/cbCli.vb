Namespace Global.GreatMark

    Public Class cbCli

    End Class

End Namespace
