Namespace DalvoVex.Tests

    Public Class LoginTests

        <Fact>
        Public Sub PrimeiroLoginGuardaUtilizador_ReinicioSoAceitaOMesmo()
            Dim pasta As String = novaPasta()
            abrirUtilizador(pasta)
            Dim login As New cxLogin
            Assert.Equal(1, login.verificarLogin("admin", "  "))
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            doBas.CloseAll()

            ' Starting again: only the recorded name and password are taken.
            abrirUtilizador(pasta)
            Assert.Equal(2, login.verificarLogin("admin", "errada"))
            Assert.Equal(2, login.verificarLogin("outro", "segredo"))
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            Assert.Equal("admin", Username_FromLogin)
            doBas.CloseAll()
        End Sub

        <Fact>
        Public Sub EntrarAbreCadaLojaEAJanelaPrincipalComEstatisticasELugarGuardado()
            My.Settings.Status_Visible = True
            Dim mdi As mMDIParent = entrar()

            ' No licence: the key check refuses, so the ten-record limit applies.
            Assert.False(udtLic.ylicenca_FromLogin)
            ' Every store is open, holding at least its seeded record.
            Assert.True(udtDoc.totTips >= 1 And udtCif.totTits >= 1 And udtIlu.totalPics >= 1 And udtFic.totTits >= 1)
            Assert.True(udtCli.totTits >= 1 And udtCon.totTits >= 1 And udtAbr.totTips >= 1 And udtExp.totTips >= 1 And udtAce.totalLiv >= 1)
            Assert.True(File.Exists(udtDoc.path & "bdDocRtfs"))
            Assert.True(mdi.Visible)
            mdi.my_Estatisticas()
            Assert.StartsWith("Utilizador Sem Licença.;   Documentos: " & udtDoc.totTits & ";", mdi.myEstatistica.Text)
            mdi.Hide()

            ' The main window opens with the size and place kept in the settings.
            My.Settings.locMDI = New Point(33, 44)
            My.Settings.sizeMDI = New Size(900, 650)
            Dim outra As New mMDIParent
            outra.Show()
            Assert.Equal(New Point(33, 44), outra.Location)
            Assert.Equal(New Size(900, 650), outra.Size)
            outra.Hide()
            doBas.CloseAll()
        End Sub

    End Class

End Namespace
