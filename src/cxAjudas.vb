' Shows the help document at pathAjuda in a window that restores its saved bounds, sends clicked
' links to site_to, and passes its text box to shared copy and print helpers; closing clears
' ynLoadAjudas and saves the bounds.
Imports caSharp.ExtendedRichTextBox

Public Class cxAjudas


#Region "Iniciar e Fechar"
    Private Sub cxAjudas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ynLoadAjudas = False
        ' While minimized, RestoreBounds is saved so the window reopens at its normal position and
        ' size.
        My.Settings.locAjudas = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeAjudas = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
    End Sub

    Private Sub cxAjudas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locAjudas
        Me.Size = My.Settings.sizeAjudas
        ' A failed load is swallowed, leaving the box empty while the form still opens.
        Try
            rtfDoc.LoadFile(pathAjuda)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rtfDoc_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtfDoc.LinkClicked
        site_to(e.LinkText)
    End Sub

#End Region

#Region "Botões"
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If Me.rtfDoc.SelectionLength > 0 Then
            copyRTF(Me.rtfDoc)
        End If
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click
        pageSetup(rtfDoc)
    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        dialogPrint(rtfDoc)
    End Sub
#End Region


End Class
