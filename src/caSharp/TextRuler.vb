Namespace Global.caSharp

    Public Class TextRuler
        Inherits System.Windows.Forms.Control

        Public Event LeftIndentChanging(ByVal NewValue As Integer)
        Public Event LeftHangingIndentChanging(ByVal NewValue As Integer)
        Public Event RightIndentChanging(ByVal NewValue As Integer)
        Public Event BothLeftIndentsChanged(ByVal LeftIndent As Integer, ByVal HangIndent As Integer)

    End Class

End Namespace
