Namespace DalvoVex.Tests

    ''' <summary>
    ''' The Clientes window (mClientes) on its store (cbCli), driven through its own buttons and
    ''' fields as a user would. Each test has its own folder; the window is an MDI child of the
    ''' main window, as mMDIParent.inicioCli opens it.
    ''' </summary>
    Public Class ClientesTests

        Private Shared Function novaPasta() As String
            Dim pasta As String = Path.Combine(Path.GetTempPath(), "dvxCli" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Directory.CreateDirectory(pasta)
            Return pasta
        End Function

        ''' <summary>Opens the store as cxLogin.load_Cli does and shows the window.</summary>
        Private Shared Function abrir(ByVal pasta As String) As mClientes
            ' Stores left open by earlier tests would use up the program's 255 file numbers.
            doBas = New caBasic.cBasic
            closeFilesALL()
            doCli = New GreatMark.cbCli
            udtCli = New typClientes
            udtCli.path = pasta
            doCli.openFiles(udtCli)
            udtLic.ylicenca_FromLogin = False
            Dim mdi As mMDIParent = Global.DalvoVex.My.MyProject.Forms.mMDIParent
            Global.DalvoVex.My.MySettings.Default.myCheckFrmIni = False
            mdi.Show()
            Dim f As New mClientes
            f.MdiParent = mdi
            f.Show()
            Application.DoEvents()
            Return f
        End Function

        ''' <summary>Closes the window (it saves), the store, and the Prévios or picture editor
        ''' windows a test opened.</summary>
        Private Shared Sub fechar()
            For Each janela As Form In Global.DalvoVex.My.MyProject.Forms.mMDIParent.MdiChildren
                If janela.Text = "Clientes" Or janela.Text = "Prévios" Or janela.Text = "Editor Imagens" Then
                    largarMenus(janela)
                    janela.Close()
                End If
            Next
            Application.DoEvents()
            closeCli()
        End Sub

        ''' <summary>Mono leaves the menus' drop-downs to the finalizer, which then fails on the boxes
        ''' they host; they are let go here.</summary>
        Private Shared Sub largarMenus(ByVal c As Control)
            For Each filho As Control In c.Controls
                If TypeOf filho Is ToolStrip Then
                    For Each item As ToolStripItem In CType(filho, ToolStrip).Items
                        If TypeOf item Is ToolStripDropDownItem Then CType(item, ToolStripDropDownItem).DropDown.Dispose()
                    Next
                End If
                largarMenus(filho)
            Next
        End Sub

        ''' <summary>Types a client into the blank screen: name, city and the Financeiro pane.</summary>
        Private Shared Sub escrever(ByVal f As mClientes, ByVal nome As String, ByVal cidade As String, ByVal nota As String)
            f.TextTit.Text = nome
            f.t0Cidade.Text = cidade
            f.Rtf2.Text = nota
        End Sub

        Private Shared Function tresClientes() As mClientes
            Dim f As mClientes = abrir(novaPasta())
            f.TextTip.Text = "Empresas"
            escrever(f, "Alfa", "Lisboa", "financeiro alfa")
            f.newTit.PerformClick()
            escrever(f, "Beta", "Porto", "financeiro beta")
            f.newTit.PerformClick()
            escrever(f, "Gama", "Faro", "financeiro gama")
            f.bAtualizarRec.PerformClick()
            Return f
        End Function

        <Fact>
        Public Sub DoisClientesComFotoFicamAposReiniciar_CadaUmComOsSeus()
            Dim pasta As String = novaPasta()
            Dim f As mClientes = abrir(pasta)
            f.TextTip.Text = "Empresas"
            escrever(f, "Alfa", "Lisboa", "financeiro alfa")
            f.t3Mentores.Text = "Mentor A"
            f.t7capitalSocial.Text = "50000"
            f.t1DataNasce.Value = New Date(1970, 5, 4)
            f.Rtf5.Text = "nota alfa"
            f.Rtf40.Text = "fim alfa"
            f.rtfDoc.Text = "notas finais alfa"
            ' The photo as a paste leaves it: the client's picture number plus ".jpg" in the folder (Mono's
            ' clipboard gives no image back, so the file is written here).
            f.bAtualizarRec.PerformClick()
            Call New Bitmap(8, 8).Save(pasta & udtCli.numPic & ".jpg", Imaging.ImageFormat.Jpeg)

            f.newTit.PerformClick()
            escrever(f, "Beta", "Porto", "financeiro beta")
            f.t7DataAtividade.Value = New Date(2001, 2, 3)
            f.bAtualizarRec.PerformClick()
            Assert.Equal(2, udtCli.totTits)
            fechar()

            f = abrir(pasta)
            Assert.Equal("Empresas", f.TextTip.Text)
            Assert.Equal("Alfa", f.TextTit.Text)
            Assert.Equal("Lisboa", f.t0Cidade.Text)
            Assert.Equal("Mentor A", f.t3Mentores.Text)
            Assert.Equal("50000", f.t7capitalSocial.Text)
            Assert.Equal(New Date(1970, 5, 4), f.t1DataNasce.Value.Date)
            Assert.Equal("nota alfa", f.Rtf5.Text.TrimEnd())
            Assert.Equal("fim alfa", f.Rtf40.Text.TrimEnd())
            Assert.Equal("notas finais alfa", f.rtfDoc.Text.TrimEnd())
            Assert.Equal(1, udtCli.numPic)
            ' The photo loads asynchronously.
            Dim fim As Date = Date.Now.AddSeconds(5)
            Do While f.picCli.Image Is Nothing And Date.Now < fim
                Application.DoEvents()
            Loop
            Assert.Equal(8, f.picCli.Image.Width)
            ' Zoom opens the picture editor on this client's photo.
            f.picCli.Focus()
            f.contxAmpliarPic.PerformClick()
            Assert.Equal(pasta & "1.jpg", pathAtualPic)
            Assert.Contains(Global.DalvoVex.My.MyProject.Forms.mMDIParent.MdiChildren, Function(c) c.Text = "Editor Imagens")

            f.nextTit.PerformClick()
            Assert.Equal("Beta", f.TextTit.Text)
            Assert.Equal("Porto", f.t0Cidade.Text)
            Assert.Equal("", f.t3Mentores.Text)
            Assert.Equal("", f.Rtf5.Text.TrimEnd())
            Assert.Equal("financeiro beta", f.Rtf2.Text.TrimEnd())
            Assert.Equal(New Date(2001, 2, 3), f.t7DataAtividade.Value.Date)
            Assert.Equal(2, udtCli.numPic)
            ' A new client keeps the date it was made on, and the main window shows the Clientes date.
            Assert.True(IsDate(myDataRecCli))
            Assert.Equal(myDataRecCli, Global.DalvoVex.My.MyProject.Forms.mMDIParent.dataRec.Text)
            Assert.Null(f.picCli.Image)
            fechar()
        End Sub

        <Fact>
        Public Sub EditarUmCampoEPassarAoSeguinteGuarda()
            Dim f As mClientes = tresClientes()
            f.firstTit.PerformClick()
            f.t1Cargo.Text = "Diretor"
            f.Rtf33.Text = "editado"
            f.nextTit.PerformClick()
            Assert.Equal("Beta", f.TextTit.Text)
            Assert.Equal("", f.t1Cargo.Text)
            f.previousTit.PerformClick()
            Assert.Equal("Alfa", f.TextTit.Text)
            Assert.Equal("Diretor", f.t1Cargo.Text)
            Assert.Equal("editado", f.Rtf33.Text.TrimEnd())
            fechar()
        End Sub

        <Fact>
        Public Sub PesquisaPorCidadeAchaOSegundo_ERecuaPeloFinanceiro()
            Dim f As mClientes = tresClientes()
            f.firstTit.PerformClick()
            f.cboSch.SelectedIndex = 5
            f.txProcurar.Text = "porto"
            f.frenteSch.PerformClick()
            Assert.Equal("Beta", f.TextTit.Text)
            Assert.Equal("Porto", f.t0Cidade.Text)
            Assert.Equal("financeiro beta", f.Rtf2.Text.TrimEnd())
            Assert.Equal(0, f.tabCliente.SelectedIndex)
            Assert.Equal("Porto", f.t0Cidade.SelectedText)

            ' Back from Beta in the rich "Financeiro" pane: wraps round to Gama.
            f.cboSch.SelectedIndex = 9
            f.txProcurar.Text = "gama"
            f.atrasSch.PerformClick()
            Assert.Equal("Gama", f.TextTit.Text)
            Assert.Equal("Faro", f.t0Cidade.Text)
            Assert.Equal("gama", f.Rtf2.SelectedText)
            fechar()
        End Sub

        <Fact>
        Public Sub PerfilEmPreviosTemOsCampos()
            Dim f As mClientes = tresClientes()
            f.firstTit.PerformClick()
            f.bEditarDocs.PerformClick()
            Dim perfil As String = Global.DalvoVex.My.MyProject.Forms.cxLogin.rtfTmp.Text
            Assert.Contains("Nome: Alfa", perfil)
            Assert.Contains("Cidade: Lisboa", perfil)
            Assert.Contains("financeiro alfa", perfil)
            Assert.Contains(Global.DalvoVex.My.MyProject.Forms.mMDIParent.MdiChildren, Function(c) c.Text = "Prévios")
            fechar()
        End Sub

        <Fact>
        Public Sub NovoTipoEOrdenarTiposLevaOsClientesComCadaTipo()
            Dim f As mClientes = abrir(novaPasta())
            f.TextTip.Text = "Zeta"
            escrever(f, "Cliente Z", "Lisboa", "")
            f.newTip.PerformClick()
            f.TextTip.Text = "Alfa"
            escrever(f, "Cliente A", "Porto", "")
            f.bAtualizarRec.PerformClick()
            Assert.Equal(2, udtCli.totTips)
            Assert.Equal("2:: Alfa", CStr(f.cboTips.Items(1)))

            f.sortTips.PerformClick()
            Assert.Equal("1:: Alfa", CStr(f.cboTips.Items(0)))
            f.firstTip.PerformClick()
            Assert.Equal("Alfa", f.TextTip.Text)
            Assert.Equal("Cliente A", f.TextTit.Text)
            f.nextTip.PerformClick()
            Assert.Equal("Zeta", f.TextTip.Text)
            Assert.Equal("Cliente Z", f.TextTit.Text)
            fechar()
        End Sub

        <Fact>
        Public Sub EscolherClienteNaListaDepoisDeMudarDeTipoRecarregaOTipoDaLista()
            Dim f As mClientes = tresClientes()
            f.newTip.PerformClick()
            f.TextTip.Text = "Outro"
            escrever(f, "Delta", "Braga", "")
            f.bAtualizarRec.PerformClick()
            ' The buttons move to type 2; the client list still shows type 1's clients.
            f.lastTip.PerformClick()
            Assert.Equal("Outro", f.TextTip.Text)
            f.cboTits.SelectedIndex = 1
            Assert.Equal("Empresas", f.TextTip.Text)
            Assert.Equal("Beta", f.TextTit.Text)
            ' Saving now keeps each type's name.
            f.t1Cargo.Text = "Gerente"
            f.bAtualizarRec.PerformClick()
            Assert.Equal("1:: Empresas", CStr(f.cboTips.Items(0)))
            Assert.Equal("2:: Outro", CStr(f.cboTips.Items(1)))
            fechar()
        End Sub

        <Fact>
        Public Sub SelecionarTudoECopiarNoEstadoCivil_NoSeuSeparador()
            Dim f As mClientes = abrir(novaPasta())
            f.tabCliente.SelectedIndex = 1
            f.t1EstadoCivil.Text = "Casado"
            f.t1EstadoCivil.Focus()
            f.t1EstadoCivil.Select(0, 0)
            f.mnuEditSelectAll.PerformClick()
            Assert.Equal("Casado", f.t1EstadoCivil.SelectedText)
            ' Copy in a date field puts its date on the clipboard.
            Clipboard.Clear()
            f.t1DataNasce.Focus()
            DocsTests.clicar(f, "btnCopy_Click")
            Assert.Equal(f.t1DataNasce.Text, Clipboard.GetText())
            fechar()
        End Sub

        <Fact>
        Public Sub QuebraDeLinhaDoDocumento()
            Dim f As mClientes = abrir(novaPasta())
            f.WordWrapFalse.PerformClick()
            Assert.False(f.rtfDoc.WordWrap)
            Assert.True(f.WordWrapFalse.Checked And Not f.WordWrapTrue.Checked)
            f.WordWrapTrue.PerformClick()
            Assert.True(f.rtfDoc.WordWrap)
            fechar()
        End Sub

    End Class

End Namespace
