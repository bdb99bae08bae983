Namespace Global.caSharp

    Public Class Canvas
        Inherits System.Windows.Forms.Panel

    End Class

End Namespace
