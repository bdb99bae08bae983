Namespace Global.GreatMark

    Public Class csExp

    End Class

End Namespace
