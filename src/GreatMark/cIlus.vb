Namespace Global.GreatMark

    Public Class cIlus

    End Class

End Namespace
