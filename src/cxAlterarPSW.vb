Public Class cxAlterarPSW

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The invalid-password message appears when either field is blank after trimming, as the
        ' login refuses it. If both have text, the change goes ahead with the untrimmed values.
        If PasswordTextBox.Text.Trim() = Nothing Or UsernameTextBox.Text.Trim() = Nothing Then
            msgBox_SenhaInvalida()
        Else
            doUse.alterarPassWord(udtUser.hdl, PasswordTextBox.Text, udtLic.hdl, UsernameTextBox.Text)
            ' Replaces the login values, so reopening this dialog shows the new name.
            pswAdmin_FromLogin = PasswordTextBox.Text
            Username_FromLogin = UsernameTextBox.Text
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub cxAlterarPSW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UsernameTextBox.Text = Username_FromLogin
    End Sub

    Private Sub cxAlterarPSW_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ynLoadAteraPSW = False
    End Sub

    Private Sub CheckVer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckVer.CheckedChanged
        If CheckVer.Checked Then
            ' A null character turns masking off and shows the typed text.
            PasswordTextBox.PasswordChar = Nothing
        Else
            PasswordTextBox.PasswordChar = "*"c
        End If
    End Sub
End Class
