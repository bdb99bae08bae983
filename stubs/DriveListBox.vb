Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

    End Class

End Namespace
