Namespace DalvoVex.Tests

    ''' <summary>
    ''' Each test drives a window or menu item of the shell and checks the message or text it
    ''' produces, mostly through responder, whose returned list holds the messages shown.
    ''' </summary>
    Public Class ShellTests

        <Fact>
        Public Sub Licenca_MostraASerieDoDisco_RecusaChaveEscritaEPedeAVazia()
            ' abrirUtilizador opens a user store in a new folder; the licence flag is then
            ' cleared, so the form starts unlicensed.
            abrirUtilizador(novaPasta())
            udtLic.ylicenca_FromLogin = False
            Dim f As New mLicenca
            f.Show()
            Assert.Equal("c:", Left(f.driveSelected.Drive, 2))
            Dim serie As String = doBas.serialNumberHD("c:")
            ' The serial is always eight upper-case hex digits, which is the form the notes text
            ' embeds.
            Assert.Matches("^[0-9A-F]{8}$", serie)
            Assert.Contains("série ID: " & serie & ",", f.txNotas.Text)
            ' The login reads the serial of the installation drive: the same drive gives the same serial.
            Assert.Equal(doBas.serialNumberHD(Left(Path.GetPathRoot(Environment.CurrentDirectory), 2)), serie)

            f.txChaveAtivacao.Text = "ABCDE-12345-FGHIJ"
            ' A key typed in the expected shape but not matching the machine is refused with a
            ' single message.
            Assert.StartsWith("Licença inválida!", responder(Sub() f.bValidarLic.PerformClick()).Single)
            ' Scratch left in udt.cboTit by a module is not taken for the key.
            udt.cboTit = "3:: Título"
            f.txChaveAtivacao.Text = "3:: Título"
            Assert.StartsWith("Licença inválida!", responder(Sub() f.bValidarLic.PerformClick()).Single)
            f.txChaveAtivacao.Text = "   "
            ' A key of only spaces is treated as empty: the answer asks for a licence instead of
            ' calling it invalid.
            Assert.Equal("Necessária a sua Licença.", responder(Sub() f.bValidarLic.PerformClick()).Single)

            Assert.False(udtLic.ylicenca_FromLogin)
            Assert.False(f.txChaveAtivacao.ReadOnly)
            ' The refusals leave the flag off, the key box editable and the dbLicCM file at zero
            ' bytes: nothing was recorded.
            Assert.Equal(0L, FileLen(udtLic.path & "dbLicCM"))
            f.Close()
            doBas.CloseAll()
        End Sub

        <Fact>
        Public Sub SerieDoDisco_NuncaFalha()
            Dim bas As New caBasic.cBasic
            ' Malformed, empty, colon-less and other-drive strings all still yield eight hex
            ' digits.
            For Each disco As String In {"(?)", "", "zz", "q:"}
                Assert.Matches("^[0-9A-F]{8}$", bas.serialNumberHD(disco))
            Next
        End Sub

        <Fact>
        Public Sub AlterarSenha_ProximoLoginRecusaAAntigaEAceitaANova()
            Dim pasta As String = novaPasta()
            abrirUtilizador(pasta)
            Dim login As New cxLogin
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            ' A licence record with an empty key and a date is stored first, so the password
            ' change can be checked to keep the date.
            doUse.saveLic(udtLic.hdl, "", "01/02/2024", "segredo")

            Dim f As New cxAlterarPSW
            f.Show()
            ' A blank password, or a blank name, is refused as the login refuses it; nothing is saved.
            f.PasswordTextBox.Text = " "
            Assert.Equal({"Senha inválida: tente outra vez!"}, responder(Sub() f.OK.PerformClick()))
            f.PasswordTextBox.Text = "x"
            f.UsernameTextBox.Text = ""
            Assert.Equal({"Senha inválida: tente outra vez!"}, responder(Sub() f.OK.PerformClick()))
            ' After the two refusals the old login still works: nothing was saved.
            Assert.Equal(0, login.verificarLogin("admin", "segredo"))
            f.UsernameTextBox.Text = "chefe"
            f.PasswordTextBox.Text = "nova123"
            f.OK.PerformClick()
            doBas.CloseAll()

            abrirUtilizador(pasta)
            ' After restarting, the old password is refused under both names (2) and only the new
            ' pair is accepted (0).
            Assert.Equal(2, login.verificarLogin("admin", "segredo"))
            Assert.Equal(2, login.verificarLogin("chefe", "segredo"))
            Assert.Equal(0, login.verificarLogin("chefe", "nova123"))
            ' The licence record follows the administrator's password and keeps its date.
            Dim chave As String = "", data As String = "", senha As String = ""
            doUse.readLic(udtLic.hdl, chave, data, senha)
            Assert.Equal({"01/02/2024", "nova123"}, {data, senha})
            doBas.CloseAll()
        End Sub

        <Fact>
        Public Sub Sobre_MostraNomeEVersao_EFechaComoOMLicencaPede()
            Dim mdi As mMDIParent = entrar()
            Try
                ynLoadAbout = False
                mdi.AboutToolStripMenuItem.PerformClick()
                ' The second click with ynLoadAbout already set opens no second copy, which Single
                ' checks.
                mdi.AboutToolStripMenuItem.PerformClick()
                Dim f As cxAbout = mdi.MdiChildren.OfType(Of cxAbout).Single
                ' My.Application.Info describes the program that was started (here the test runner).
                Dim info As ApplicationServices.AssemblyInfo = Global.DalvoVex.My.MyProject.Application.Info
                Assert.Equal(info.ProductName, f.lblNome.Text)
                Assert.Equal("Versão " & info.Version.ToString, f.lblVersao.Text)
                Assert.Equal(info.Description, f.txtDescricao.Text)
                ' closeModulo closes the window whose caption is in formularioClose, disposes it
                ' and clears ynLoadAbout.
                formularioClose = "Acerca..."
                mdi.closeModulo()
                Assert.True(f.IsDisposed)
                Assert.False(ynLoadAbout)
            Finally
                mdi.Hide()
                doBas.CloseAll()
            End Try
        End Sub

        <Fact>
        Public Sub InfoHD_MostraTotalELivreDoDiscoDaInstalacao()
            doBas = New caBasic.cBasic
            ' The root of the temp path names a drive that exists, so DriveInfo and the menu both
            ' read real sizes.
            gsDiskInstalacao = Path.GetPathRoot(Path.GetTempPath())
            Dim d As New DriveInfo(gsDiskInstalacao)
            Using mdi As New mMDIParent
                Dim texto As String = responder(Sub() mdi.infoHD.PerformClick()).Single
                ' Total bytes over 1024^3 to one decimal: 536870912000 / 1073741824 = 500.0 GB.
                Assert.Contains("Espaço total: " & FormatNumber(d.TotalSize / 1024 ^ 3, 1) & " GB", texto)
                Assert.Contains("Espaço livre: ", texto)
            End Using
        End Sub

        <Fact>
        Public Sub InfoSerieCPU_MostraSerieEProcessador()
            doBas = New caBasic.cBasic
            Using mdi As New mMDIParent
                Dim texto As String = responder(Sub() mdi.numSNCPU.PerformClick()).Single
                Assert.Matches("Número de série do sistema: \S+", texto)
                Assert.Matches("Processador: .+ \(" & Environment.ProcessorCount & " núcleos\)", texto)
            End Using
        End Sub

        <Fact>
        Public Sub InterfaceDeRede_MostraOsEnderecosDestaMaquina()
            ' The expected address is the first unicast one on a non-loopback interface; the
            ' message ends each address with "; " and leaves out loopback.
            Dim ip As String = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().
                Where(Function(n) n.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback).
                SelectMany(Function(n) n.GetIPProperties().UnicastAddresses).First().Address.ToString
            Using mdi As New mMDIParent
                Dim texto As String = responder(Sub() mdi.network_interface.PerformClick()).Single
                Assert.StartsWith("This Collection is a network interface:", texto)
                Assert.Contains("Host Name = " & Net.Dns.GetHostName(), texto)
                Assert.Contains("IP Addresses: " & ip & "; ", texto)
                Assert.DoesNotContain("127.0.0.1", texto)
            End Using
        End Sub

        <Fact>
        Public Sub MemoriaRAM_MostraAMemoriaFisica()
            Using mdi As New mMDIParent
                Dim texto As String = responder(Sub() mdi.ToolStripMenuItem1.PerformClick()).Single
                ' Bytes over 1048576 with "##,##0.00": 8589934592 / 1048576 = 8192, shown as
                ' 8,192.00 where commas group thousands.
                Assert.Contains("Total Memória Física: " & Format(New Microsoft.VisualBasic.Devices.ComputerInfo().TotalPhysicalMemory / 1048576, "##,##0.00") & " MB", texto)
            End Using
        End Sub

        <Fact>
        Public Sub ImagemDeFundo_APassaAFundoDaJanela()
            pathApl = novaPasta()
            Dim foto As String = arquivoNovo("fundo.png")
            Using bmp As New Bitmap(64, 48)
                bmp.Save(foto, Imaging.ImageFormat.Png)
            End Using
            Using mdi As New mMDIParent
                responder(Sub() mdi.imgFundo.PerformClick(), Sub(d) escolherArquivo(d, foto))
                ' The chosen 64 x 48 picture becomes the window background at its own size.
                Assert.Equal(New Size(64, 48), mdi.BackgroundImage.Size)
            End Using
        End Sub

    End Class

End Namespace
