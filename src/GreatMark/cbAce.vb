Namespace Global.GreatMark

    Public Class _cbAce
    End Class

    Public Class cbAce
        Inherits _cbAce

    End Class

End Namespace
