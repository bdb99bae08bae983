' Puts the current date and time into t0DataPerfil whenever cmdHoje is clicked.
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    Private Sub cmdHoje_Click(sender As Object, e As EventArgs) Handles cmdHoje.Click
        ' Now includes the time, and the Date becomes text in the current culture's format.
        t0DataPerfil.Text = Now
    End Sub
End Class
