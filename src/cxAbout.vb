''' <summary>
''' Sobre (Help > Sobre): the program's name, version, copyright and description from
''' My.Application.Info. Closing it lets iniCxAbout open it again.
''' </summary>
Public Class cxAbout

    Private Sub cxAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblNome.Text = My.Application.Info.ProductName
        lblVersao.Text = "Versão " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
        txtDescricao.Text = My.Application.Info.Description
    End Sub

    Private Sub cxAbout_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ynLoadAbout = False
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
