Imports GreatMark
Imports caBasic

''' <summary>
''' Start of the program: the administrator's login. The first login records the user and password
''' that are typed; later logins must match them. It then sets the globals, opens every store and
''' shows the main window, and stays hidden (closing it ends the program; rtfTmp lives on it).
''' </summary>
Public Class cxLogin
    Private Sub cxLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ynLoadLogin = True
        ' Mono's pictures don't take "\" in a path: there the folders end in "/".
        pathApl = aplPath().Replace("\"c, IO.Path.DirectorySeparatorChar)
        pathAjuda = pathApl & "Ajudas.rtf"
        gsDiskInstalacao = IO.Path.GetPathRoot(pathApl)
        doBas = New cBasic
        doUse = New cUser
        udtUser.path = pathApl
        udtLic.path = pathApl
        doUse.openFiles(udtUser, udtLic)
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Select Case verificarLogin(UsernameTextBox.Text, PasswordTextBox.Text)
            Case 1
                msgBox_NoUser()
            Case 2
                msgBox_SenhaInvalida()
            Case Else
                iniciarPrograma()
        End Select
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 0: accepted (the first login records the user); 1: user or password blank; 2: they don't
    ''' match the recorded ones.
    ''' </summary>
    Friend Function verificarLogin(ByVal nome As String, ByVal senha As String) As Integer
        If nome.Trim = "" Or senha.Trim = "" Then Return 1
        If LOF(udtUser.hdl) > 0 Then
            Dim nomeGuardado As String = "", senhaGuardada As String = ""
            doUse.readUser(udtUser.hdl, nomeGuardado, senhaGuardada)
            yPSWLoginMatch_FromLogin = (nome.Trim = nomeGuardado And senha.Trim = senhaGuardada)
            If Not yPSWLoginMatch_FromLogin Then Return 2
        Else
            doUse.saveUser(udtUser.hdl, nome, senha)
            yPSWLoginMatch_FromLogin = True
        End If
        Username_FromLogin = nome
        pswAdmin_FromLogin = senha
        Return 0
    End Function

    ''' <summary>
    ''' Reads the licence, opens every store and shows the main window.
    ''' </summary>
    Friend Sub iniciarPrograma()
        Dim chave As String = "", senhaLic As String = ""
        doUse.readLic(udtLic.hdl, chave, udtLic.data_FromLogin, senhaLic)
        udtLic.sLicenca_FromLogin = chave
        yPswLicMatchPswAdmin = (senhaLic = pswAdmin_FromLogin.Trim)
        ' Only a recorded key equal to the one expected for this drive's serial is a licence.
        udtLic.ylicenca_FromLogin = chave <> "" AndAlso chave = doBas.GenLicenca(doBas.serialNumberHD(Strings.Left(gsDiskInstalacao, 2)))

        doDoc = New cDocs
        doCif = New cCif
        doIlu = New cIlus
        doFic = New cCont
        doCli = New cbCli
        doCon = New cbCon
        doAbr = New csAbr
        doExp = New csExp
        doAce = New cbAce
        udtDoc.path = pastaModulo(My.Settings.locOutraPastaDoc, "Documentos")
        udtCif.path = pastaModulo(My.Settings.locOutraPastaCif, "Cifrados")
        udtIlu.path = pastaModulo(My.Settings.locOutraPastaIlu, "Ilustrados")
        udtFic.path = pastaModulo(My.Settings.locOutraPastaFic, "Contatos")
        udtCli.path = pastaModulo(My.Settings.locOutraPastaCli, "Clientes")
        udtCon.path = pastaModulo(My.Settings.locOutraPastaCon, "Concorrentes")
        udtAbr.path = pastaModulo(My.Settings.locOutraPastaAbr, "Abreviaturas")
        udtExp.path = pastaModulo(My.Settings.locOutraPastaExp, "Expressoes")
        udtAce.path = pastaModulo(My.Settings.locOutraPastaAce, "Colecoes")
        load_Docs()
        load_Cifs()
        load_Ilus()
        load_Fichas()
        load_Cli()
        load_Con()
        load_Abr()
        load_Exp()
        load_Ace()

        mMDIParent.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The folder chosen for a module (its setting's default is the two characters ""), else one
    ''' under the program's folder.
    ''' </summary>
    Private Function pastaModulo(ByVal outraPasta As String, ByVal nome As String) As String
        If outraPasta = Nothing OrElse outraPasta = """""" Then Return pathApl & nome & IO.Path.DirectorySeparatorChar
        Return outraPasta
    End Function

    Public Sub load_Docs()
        IO.Directory.CreateDirectory(udtDoc.path)
        doDoc.openFiles(udtDoc)
    End Sub

    Public Sub load_Cifs()
        IO.Directory.CreateDirectory(udtCif.path)
        doCif.openFiles(udtCif)
    End Sub

    Public Sub load_Ilus()
        IO.Directory.CreateDirectory(udtIlu.path)
        doIlu.openFiles(udtIlu)
    End Sub

    Public Sub load_Fichas()
        IO.Directory.CreateDirectory(udtFic.path)
        doFic.openFiles(udtFic)
    End Sub

    Public Sub load_Cli()
        IO.Directory.CreateDirectory(udtCli.path)
        doCli.openFiles(udtCli)
    End Sub

    Public Sub load_Con()
        IO.Directory.CreateDirectory(udtCon.path)
        doCon.openFiles(udtCon)
    End Sub

    Public Sub load_Abr()
        IO.Directory.CreateDirectory(udtAbr.path)
        doAbr.openFiles(udtAbr)
    End Sub

    Public Sub load_Exp()
        IO.Directory.CreateDirectory(udtExp.path)
        doExp.openFiles(udtExp)
    End Sub

    Public Sub load_Ace()
        IO.Directory.CreateDirectory(udtAce.path)
        doAce.openFiles(udtAce)
    End Sub

End Class
