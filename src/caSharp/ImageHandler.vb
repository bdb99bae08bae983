Namespace Global.caSharp

    Public Class ImageHandler

    End Class

End Namespace
