''' <summary>
''' Takes the typed text, trimmed, into udt.strSearch and hands it to openDocCryptInPrevio, then
''' closes; any close clears ynLoadFrmPSW.
''' </summary>
Public Class cxPassWord

    Private Sub cxPassWord_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub cxPassWord_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ynLoadFrmPSW = False
    End Sub

    Private Sub cxPassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub cmfOk_Click(sender As Object, e As EventArgs) Handles cmfOk.Click
        udt.strSearch = CryptTxPassWord.Text.Trim
        ' String equality with Nothing also matches an empty string, so blank or all-space input
        ' keeps the dialog open.
        If udt.strSearch = Nothing Then
            Exit Sub
        Else
            openDocCryptInPrevio(eModule.udt.strSearch)
            Me.Close()
        End If
    End Sub
End Class
