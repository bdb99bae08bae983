Namespace Global.GreatMark

    ''' <summary>
    ''' The administrator's user store, file "dbUserCM" (one record: user name and password), and the
    ''' licence file "dbLicCM" (one record: activation key, the day it was validated and the password
    ''' it is bound to). Both files are random-access files in udtUser.path / udtLic.path.
    ''' </summary>
    Public Class cUser

        Public Structure recUser
            <VBFixedString(10)> Public nome As String
            <VBFixedString(10)> Public senha As String
        End Structure

        Public Structure recLic
            <VBFixedString(26)> Public chave As String
            <VBFixedString(10)> Public data As String
            <VBFixedString(10)> Public senha As String
        End Structure

        ''' <summary>
        ''' Opens dbUserCM and dbLicCM in their folders, creating them when missing, and sets the
        ''' handles.
        ''' </summary>
        Friend Sub openFiles(ByRef udtUser As Global.DalvoVex.varUsers, ByRef udtLic As Global.DalvoVex.varLic)
            udtUser.hdl = FreeFile()
            FileOpen(udtUser.hdl, udtUser.path & "dbUserCM", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New recUser))
            udtLic.hdl = FreeFile()
            FileOpen(udtLic.hdl, udtLic.path & "dbLicCM", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(New recLic))
        End Sub

        Public Sub readUser(ByVal hdlUser As Short, ByRef nome As String, ByRef senha As String)
            Dim rec As New recUser
            FileGet(hdlUser, rec, 1)
            nome = rec.nome.Trim
            senha = rec.senha.Trim
        End Sub

        Public Sub saveUser(ByVal hdlUser As Short, ByVal nome As String, ByVal senha As String)
            Dim rec As New recUser
            rec.nome = nome
            rec.senha = senha
            FilePut(hdlUser, rec, 1)
        End Sub

        ''' <summary>
        ''' Reads the licence record; an empty file gives empty strings.
        ''' </summary>
        Public Sub readLic(ByVal hdlLic As Short, ByRef chave As String, ByRef data As String, ByRef senha As String)
            Dim rec As New recLic
            If LOF(hdlLic) > 0 Then FileGet(hdlLic, rec, 1)
            chave = Trim(rec.chave)
            data = Trim(rec.data)
            senha = Trim(rec.senha)
        End Sub

        Public Sub saveLic(ByVal hdlLic As Short, ByVal chave As String, ByVal data As String, ByVal senha As String)
            Dim rec As New recLic
            rec.chave = chave
            rec.data = data
            rec.senha = senha
            FilePut(hdlLic, rec, 1)
        End Sub

    End Class

End Namespace
