Namespace Global.caBasic

    Public Class cBasic

    End Class

End Namespace
