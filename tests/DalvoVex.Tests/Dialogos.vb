Namespace DalvoVex.Tests

    ''' <summary>
    ''' Answers the modal windows a job opens (message boxes, the program's dialogs, file dialogs), so
    ''' a test drives the job as a user would and never blocks.
    ''' </summary>
    Friend Module Dialogos

        ''' <summary>
        ''' Runs acao. Every message box it shows is closed and its text returned; every other modal
        ''' window is handed to resposta, which must close it.
        ''' </summary>
        Friend Function responder(ByVal acao As Action, Optional ByVal resposta As Action(Of Form) = Nothing) As List(Of String)
            Dim textos As New List(Of String)
            Dim vistos As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If Not f.Modal OrElse Not vistos.Add(f) Then Continue For
                                       Dim campo As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If campo IsNot Nothing Then
                                           textos.Add(CStr(campo.GetValue(f)))
                                           f.Close()
                                       Else
                                           ' Answered after this tick, so that a window the answer opens in turn
                                           ' (a message from a file dialog) is met by the next tick.
                                           f.BeginInvoke(Sub() resposta(f))
                                       End If
                                   Next
                               End Sub
            t.Start()
            Try
                acao()
            Finally
                t.Stop()
                t.Dispose()
            End Try
            Return textos
        End Function

        ''' <summary>Types a file name into an open or save dialog and confirms it.</summary>
        Friend Sub escolherArquivo(ByVal dialogo As Form, ByVal caminho As String)
            Dim todos As New List(Of Control)
            Dim juntar As Action(Of Control) = Sub(c)
                                                   For Each k As Control In c.Controls
                                                       todos.Add(k)
                                                       juntar(k)
                                                   Next
                                               End Sub
            juntar(dialogo)
            todos.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = caminho
            ' Mono's dialog draws thumbnails on a thread that waits for this one; closing the dialog
            ' before that thread ends can deadlock, so its calls are let through first.
            Dim fim As Date = Date.Now.AddMilliseconds(500)
            Do While Date.Now < fim
                Application.DoEvents()
            Loop
            todos.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
        End Sub

        ''' <summary>
        ''' A path for the file nome in a new folder, written with the system's separator: images are
        ''' read and written by GDI+, which (under Mono) takes a backslash as part of the name.
        ''' </summary>
        Friend Function arquivoNovo(ByVal nome As String) As String
            Dim pasta As String = Path.Combine(Path.GetTempPath(), "dvx" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(pasta)
            Return Path.Combine(pasta, nome)
        End Function

        Friend Function novaPasta() As String
            Dim pasta As String = Path.Combine(Path.GetTempPath(), "dvx" & Guid.NewGuid().ToString("N")) & "\"
            Directory.CreateDirectory(pasta)
            Return pasta
        End Function

        ''' <summary>The user store and licence file in pasta, opened as the login opens them.</summary>
        Friend Sub abrirUtilizador(ByVal pasta As String)
            doBas = New caBasic.cBasic
            doUse = New GreatMark.cUser
            udtUser.path = pasta
            udtLic.path = pasta
            doUse.openFiles(udtUser, udtLic)
        End Sub

        ''' <summary>
        ''' Starts the program as the login does, in a new folder: user "admin", password "segredo".
        ''' Returns the main window, shown. Close the files with doBas.CloseAll() at the end.
        ''' </summary>
        Friend Function entrar() As mMDIParent
            pathApl = novaPasta()
            abrirUtilizador(pathApl)
            Dim login As New cxLogin
            login.verificarLogin("admin", "segredo")
            login.iniciarPrograma()
            Return Global.DalvoVex.My.MyProject.Forms.mMDIParent
        End Function

    End Module

End Namespace
