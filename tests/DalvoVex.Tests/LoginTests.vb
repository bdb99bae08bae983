Namespace DalvoVex.Tests

    Public Class LoginTests

        Private Shared Sub abrirUtilizador(ByVal pasta As String)
            doUse = New GreatMark.cUser
            udtUser.path = pasta
            udtLic.path = pasta
            doUse.openFiles(udtUser, udtLic)
        End Sub

        <Fact>
        Public Sub PrimeiroLoginGuardaUtilizador_ReinicioSoAceitaOMesmo()
            Dim pasta As String = novaPasta()
            abrirUtilizador(pasta)
            Dim login As New cxLogin
            Assert.Equal(1, login.verificarLogin("admin", "  "))
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            FileClose(udtUser.hdl, udtLic.hdl)

            ' Starting again: only the recorded name and password are taken.
            abrirUtilizador(pasta)
            Assert.Equal(2, login.verificarLogin("admin", "errada"))
            Assert.Equal(2, login.verificarLogin("outro", "segredo"))
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            Assert.Equal("admin", Username_FromLogin)
            FileClose(udtUser.hdl, udtLic.hdl)
        End Sub

        <Fact>
        Public Sub EntrarAbreCadaLojaEAJanelaPrincipalComEstatisticas()
            pathApl = novaPasta()
            doBas = New caBasic.cBasic
            abrirUtilizador(pathApl)
            Dim login As New cxLogin
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            My.Settings.Status_Visible = True
            login.iniciarPrograma()

            ' No licence: the key check refuses, so the ten-record limit applies.
            Assert.False(udtLic.ylicenca_FromLogin)
            Assert.Equal(1, CInt(udtDoc.totTips))
            Assert.Equal(1, CInt(udtAbr.totTips))
            Assert.True(File.Exists(udtDoc.path & "bdDocRtfs"))
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            Assert.True(mdi.Visible)
            mdi.my_Estatisticas()
            Assert.StartsWith("Utilizador Sem Licença.;   Documentos: 1", mdi.myEstatistica.Text)
            mdi.Hide()
        End Sub

        <Fact>
        Public Sub JanelaPrincipalAbreComOTamanhoEOLugarGuardados()
            My.Settings.locMDI = New Point(33, 44)
            My.Settings.sizeMDI = New Size(900, 650)
            Dim mdi As New mMDIParent
            mdi.Show()
            Assert.Equal(New Point(33, 44), mdi.Location)
            Assert.Equal(New Size(900, 650), mdi.Size)
            mdi.Hide()
        End Sub

    End Class

End Namespace
