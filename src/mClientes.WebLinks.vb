' Wires four buttons to site_to or mail_to, each passing the current text of its matching t0 or t1
' box.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    Private Sub bT0Site_Click(sender As Object, e As EventArgs) Handles bT0Site.Click
        ' The text goes through unchecked, so a blank box still calls site_to.
        site_to(t0Site.Text)
    End Sub

    Private Sub bT1Mail_Click(sender As Object, e As EventArgs) Handles bT1Mail.Click
        mail_to(t1Mail.Text)
    End Sub

    Private Sub bT1Site_Click(sender As Object, e As EventArgs) Handles bT1Site.Click
        site_to(t1Site.Text)
    End Sub

    Private Sub bT0Mail_Click(sender As Object, e As EventArgs) Handles bT0Mail.Click
        mail_to(t0Mail.Text)
    End Sub

End Class
