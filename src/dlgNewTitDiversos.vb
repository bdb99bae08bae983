''' <summary>
''' Dialog that shows the current title held in udtAce, and on save stores a nonblank new title
''' through doAce, copies it back into udtAce and raises two shared refresh flags.
''' </summary>
Public Class dlgNewTitDiversos

    Sub dlgNewTitDiversos_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Runs however the form closes, so the shared flag is always reset.
        yLoadNewTitDiversos = False

    End Sub

    Private Sub dlgNewTitDiversos_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        txtAntigoNome.Text = udtAce.divesosTit

    End Sub

    Private Sub bSalvar_Click(sender As System.Object, e As System.EventArgs) Handles bSalvar.Click
        ' Blank or whitespace-only input returns before any flag is set or anything is saved.
        If txtNovoNome.Text.Trim = vbNullString Then Exit Sub
        yAtualizaDiverdosCol = True
        yAtualizaDiversosDlgAddItens = True

        doAce.saveNewTitDiversos(udtAce.hdlDivesos, txtNovoNome.Text)
        udtAce.divesosTit = txtNovoNome.Text
        ' Shows the saved title as the old name, so the next save starts from it.
        txtAntigoNome.Text = udtAce.divesosTit

    End Sub

End Class
