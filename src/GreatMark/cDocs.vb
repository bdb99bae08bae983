Namespace Global.GreatMark

    Public Class _cDocs
    End Class

    Public Class cDocs
        Inherits _cDocs

    End Class

End Namespace
