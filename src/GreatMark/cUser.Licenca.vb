Namespace Global.GreatMark

    Partial Public Class cUser

        ''' <summary>
        ''' Replaces the user name and password in dbUserCM, so the next login needs the new ones.
        ''' A licence record in dbLicCM is bound to the administrator's password, so its password is
        ''' replaced too (key and date kept).
        ''' </summary>
        Public Sub alterarPassWord(ByVal hdlUser As Short, ByVal newPsw As String, ByVal hdlLic As Short, ByVal newUser As String)
            saveUser(hdlUser, newUser, newPsw)
            If LOF(hdlLic) > 0 Then
                Dim chave As String = "", data As String = "", senha As String = ""
                readLic(hdlLic, chave, data, senha)
                saveLic(hdlLic, chave, data, newPsw)
            End If
        End Sub

        ''' <summary>
        ''' Records a validated key in dbLicCM with today's date (dd/MM/yyyy, given back in
        ''' data_FromLogin) and the administrator's password.
        ''' </summary>
        Public Sub saveLicenca(ByVal chave As String, ByVal hdlUser As Short, ByVal hdlLic As Short, ByRef data_FromLogin As String, ByVal pswAdmin As String)
            data_FromLogin = Today.ToString("dd/MM/yyyy")
            saveLic(hdlLic, chave, data_FromLogin, pswAdmin)
        End Sub

    End Class

End Namespace
