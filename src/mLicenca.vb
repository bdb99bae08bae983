''' <summary>
''' Shows a serial number read from the chosen drive inside a request message and checks a typed
''' activation key against a key generated from that serial. Loading the form and changing the drive
''' both run doFocus, which refreshes the shared SN_HD and udt.cboTit values, rebuilds the message
''' and highlights the serial. Validation regenerates the expected key before comparing, so the key
''' must match the drive selected at that moment. When a licence already came from login, the key
''' box is read-only and validation only reports the existing licence date.
''' </summary>
Public Class mLicenca

    Private Sub mLicenca_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub mLicenca_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the shared flag as soon as the form starts closing.
        ynLoadLicenca = False
    End Sub

    Private Sub mLicenca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        doFocus()
        ' A licence supplied at login is shown read-only so it cannot be re-entered.
        If udtLic.ylicenca_FromLogin Then
            txChaveAtivacao.ReadOnly = True
            txChaveAtivacao.Text = udtLic.sLicenca_FromLogin
        Else
            txChaveAtivacao.ReadOnly = False
        End If
    End Sub

    Sub doSerial()
        ' Takes the first two characters of the drive entry, so "C:\" becomes "C:" before the
        ' serial lookup.
        SN_HD = Strings.Left(driveSelected.Drive, 2)
        Try
            SN_HD = doBas.serialNumberHD(SN_HD)
            udt.cboTit = doBas.GenLicenca(SN_HD)
        Catch ex As Exception
            ' On any failure the message shows this placeholder instead of a serial, and
            ' udt.cboTit is not updated.
            SN_HD = "(?)"
        End Try
    End Sub

    Private Sub doFocus()
        doSerial()
        obsNotas()
        ' InStr is 1-based, while SelectionStart is 0-based, so adding 3 skips "ID: " with its
        ' space and starts on the first serial character, and the selection length covers exactly
        ' the serial.
        posFind = InStr(1, txNotas.Text, "ID:", CompareMethod.Text)
        txNotas.SelectionStart = posFind + 3
        txNotas.SelectionLength = Len(SN_HD)
        txNotas.Focus()
    End Sub

    Private Sub obsNotas()
        txNotas.Text = "Para receber uma licença, deverá escolher o disco da instalação, fazer o pedido e enviar para o e-mail: licencas@suporte.example a seguinte série ID: " & SN_HD & ", a aplicação 'DalvoVex', a letra do respetivo disco, o seu e-mail e o nome completo. Estes dados correspondem a uma mera identificação afim lhe darmos o suporte que precisar."
    End Sub

    Private Sub driveSelected_SelectedIndexChanged(sender As Object, e As EventArgs) Handles driveSelected.SelectedIndexChanged
        doFocus()
    End Sub

    Private Sub bPedidoLic_Click(sender As Object, e As EventArgs) Handles bPedidoLic.Click
        enviarMail()
    End Sub

    Private Sub bValidarLic_Click(sender As Object, e As EventArgs) Handles bValidarLic.Click
        If udtLic.ylicenca_FromLogin Then
            MsgBox("Já existe uma Licença atribuída," & vbCrLf & "desde o dia " + udtLic.data_FromLogin & "!", MsgBoxStyle.Information, My.Application.Info.Title)
        Else
            ' Comparing a string with Nothing matches the empty string, so blank or
            ' whitespace-only input ends here.
            If txChaveAtivacao.Text.Trim = Nothing Then
                MsgBox("Necessária a sua Licença.", MsgBoxStyle.Information, My.Application.Info.Title)
            Else
                doSerial()
                ' Surrounding spaces are ignored on both sides of the comparison.
                If txChaveAtivacao.Text.Trim = udt.cboTit.Trim Then
                    udtLic.ylicenca_FromLogin = True
                    ' The licence is saved first, and only then is the parent window updated and
                    ' the key field locked.
                    doUse.saveLicenca(udt.cboTit, udtUser.hdl, udtLic.hdl, udtLic.data_FromLogin, pswAdmin_FromLogin)
                    formularioClose = "Acerca..."
                    mMDIParent.closeModulo()
                    mMDIParent.my_Estatisticas()
                    txChaveAtivacao.ReadOnly = True
                    MsgBox("Licença válida. Obrigado por se registrar!" & vbCrLf & "Guarde a Licença e o arquivo (dbLicCM).", MsgBoxStyle.Information, My.Application.Info.Title)
                Else
                    MsgBox("Licença inválida!" & vbCrLf, MsgBoxStyle.Information, My.Application.Info.Title)
                End If
            End If
        End If
    End Sub

    Private Sub eMailOffice_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles eMailOffice.LinkClicked
        enviarMail()
    End Sub

    Private Sub enviarMail()
        mail_to("licencas@suporte.example")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        mMDIParent.iniCxAjudas()
    End Sub

    Private Sub txNotas_MouseHover(sender As Object, e As EventArgs) Handles txNotas.MouseHover
        If udtLic.ylicenca_FromLogin Then
            ' The tooltip always shows the application path and adds the licence date once a
            ' licence exists.
            ToolTip1.SetToolTip(txNotas, pathApl & vbCrLf &
                                "Já existe uma Licença atribuída," & vbCrLf &
                                "desde o dia " + udtLic.data_FromLogin + "!")
        Else
            ToolTip1.SetToolTip(txNotas, pathApl)
        End If
    End Sub
End Class
