Namespace Global.GreatMark

    Public Class cUser

    End Class

End Namespace
