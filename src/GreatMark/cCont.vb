Namespace Global.GreatMark

    Public Class cCont

    End Class

End Namespace
