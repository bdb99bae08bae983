Namespace Global.caSharp

    Public Class RichTextBoxPrint

    End Class

End Namespace
