' Shared helpers and global state for a Windows Forms program. Public fields hold data-file
' objects paired with structures of their handles, form-open flags, find/replace settings and
' login values. Methods wrap the common dialogs, fixed message boxes, image load/save/delete and a
' few system queries. One module-level instance of each dialog, and of the print helper, is reused
' by every call, so settings one method makes (filter, check flags) carry over to the next. A file
' is opened by passing the filter index from strFileNameOpenDlg4Types to openFilterIndexInPrevio;
' for the crypt type, strEncrypted is handed to doCif.openDocCrypt and later decrypted by
' openDocCryptInPrevio with a password.
Imports caSharp
Imports caBasic
Imports GreatMark
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.Net
Module eModule
    Public pathApl As String
    Public hUsos As Short
    Public pathUsos As String
    Public pathAjuda As String
    Public pathAtualPic As String
    Public gsDiskInstalacao As String
    ' Acervos
    Public doAce As cbAce
    ''' <summary>
    ''' Each do* object is paired with a udt* structure of the same family. The close* methods near
    ''' the end hand that structure's Short handle fields to the matching do* close call; for
    ''' example, closeDoc passes udtDoc.hdlTip, hdlTit and hdlRtf to doDoc.closeFiles.
    ''' </summary>
    Public udtAce As typAce
    Public doCli As cbCli
    Public udtCli As typClientes
    Public doCon As cbCon
    Public udtCon As typConcorrentes
    Public doAbr As csAbr
    Public udtAbr As typAbr
    ' Links
    Public doExp As csExp
    Public udtExp As typExp
    ' Documentos
    Public doBas As cBasic
    Public doUse As cUser
    Public doDoc As cDocs
    Public udtDoc As varDoc
    Public doCif As cCif
    Public udtCif As varCif
    Public doIlu As cIlus
    Public udtIlu As typIlus
    Public doFic As cCont
    Public udtFic As typFic
    ' Firma
    Public udt As varT
    Public udtUser As varUsers
    Public udtLic As varLic
    Public myDataRecDoc, myDataRecIlu, myDataRecCif,
    myDataRecFic, myDataRecUser, myDataRecCli,
    myDataRecCon, myDataRecExp, myDataRecAbr, myDataRecAce As String
    ''' <summary>
    ''' These dialogs and controls are single shared instances, not made per call. Any property one
    ''' method sets (Filter, CheckFileExists, AddExtension and so on) stays set for the next method
    ''' that shows the same dialog. Only GetColor and GetFont make fresh dialogs and dispose them.
    ''' </summary>
    Private dlgPeview As New System.Windows.Forms.PrintPreviewDialog
    Public dlgPrintPic As New System.Windows.Forms.PrintDialog
    Public folder_Browser_Dialog As New FolderBrowserDialog ' ShowDialog
    Public tmpTextBox As New TextBox  ' ShowDialog
    Public rtfExtRich As New ExtendedRichTextBox
    ''' <summary>
    ''' pageSetup and dialogPrint both load their RTF into this one private rtfPrint, so page
    ''' settings chosen in pageSetup are on the same object that dialogPrint later previews and
    ''' prints.
    ''' </summary>
    Private rtfPrint As New RichTextBoxPrint
    Public dlgSave As New SaveFileDialog       ' ShowDialog
    Public dlgOpen As New OpenFileDialog       ' ShowDialog
    Private dlgPageSetup As New System.Windows.Forms.PageSetupDialog

    ''' <summary>
    ''' Shows the shared folder browser starting at Selected_Path and returns the chosen folder with
    ''' a trailing backslash, or Nothing when the dialog is not closed with OK. On Error Resume Next
    ''' keeps any error inside from reaching the caller.
    ''' </summary>
    Public Function pathPasta(ByVal Selected_Path As String) As String ' Este modulo eModule
        On Error Resume Next
        With folder_Browser_Dialog
            .Description = "Localização dos arquivos do Módulo"
            .ShowNewFolderButton = True
            .SelectedPath = Selected_Path
            Dim dlgResult As DialogResult = folder_Browser_Dialog.ShowDialog()
            If (dlgResult = DialogResult.OK) Then
                ' The backslash is added to SelectedPath before it is read, so callers can append
                ' a file name directly: "D:\Dados" becomes "D:\Dados\", while a drive root such as
                ' "C:\" is left as it is.
                If Not .SelectedPath.EndsWith("\") Then .SelectedPath &= "\"
                pathPasta = folder_Browser_Dialog.SelectedPath
            Else
                pathPasta = Nothing
            End If
        End With
    End Function
    ''' <summary>
    ''' Returns the program's folder with a trailing backslash, for example "C:\Prog" becomes
    ''' "C:\Prog\", so a file name can be concatenated without a separator.
    ''' </summary>
    Public Function aplPath() As String
        Dim strPath As String = My.Application.Info.DirectoryPath
        If Not strPath.EndsWith("\") Then strPath &= "\"
        Return strPath
    End Function
    ''' <summary>
    ''' Downloads the public check page and returns the first dotted-quad found, prefixed with "; IP
    ''' Externo (Global): " so it can be appended to other text. Any failure (no network, bad
    ''' response, or no match, where Matches(...)(0) throws) returns Nothing.
    ''' </summary>
    Public Function GetExternalIp() As String
        Try
            Dim strIp As String = New WebClient().DownloadString("http://checkip.dyndns.org/")
            ' The pattern takes one to three digits per part and does not check ranges, so it only
            ' picks the first text shaped like an address.
            strIp = New Regex("\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}").Matches(strIp)(0).ToString()
            Return "; IP Externo (Global): " & strIp
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Queries WMI for adapters with IPEnabled true and builds one block per adapter: host name,
    ''' description, then the IP addresses, subnets and gateways, each value followed by "; ". The
    ''' finished text is shown in an information message box.
    ''' </summary>
    Public Function GetLocallIp() As String
        Dim strInfo As String = Nothing
        Dim strQuery As String = "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = 'TRUE'"
        Dim searcher As New ManagementObjectSearcher(strQuery)
        Dim adapters As ManagementObjectCollection = searcher.Get()
        strInfo = "This Collection is a network interface:" & vbCrLf
        For Each adapter As ManagementObject In adapters
            strInfo &= "Host Name = " + adapter("DNSHostName") & vbCrLf
            strInfo &= "Description = " + adapter("Description") & vbCrLf & "IP Addresses: "
            Dim ipAddresses() As String = CType(adapter("IPAddress"), String())
            Dim ipSubnets(), ipGateways() As String
            For Each ip As String In ipAddresses
                strInfo = strInfo & ip & "; "
            Next
            strInfo &= vbCrLf & "IP Subnet: "
            ipSubnets = CType(adapter("IPSubnet"), String())
            For Each subnet As String In ipSubnets
                strInfo = strInfo & subnet & "; "
            Next
            strInfo &= vbCrLf & "Default IP Gateway: "
            ipGateways = CType(adapter("DefaultIPGateway"), String())
            ' An adapter with no default gateway gives no array here. The For Each then fails, and
            ' any exception writes "-" in place of the list instead of stopping the loop over
            ' adapters.
            Try
                For Each gateway As String In ipGateways
                    strInfo = strInfo & gateway & "; "
                Next
            Catch ex As Sockets.SocketException
                strInfo &= "-"
            Catch ex As ArgumentNullException
                strInfo &= "-"
            Catch ex As Exception
                strInfo &= "-"
            End Try
            strInfo &= vbCrLf & vbCrLf
        Next
        strInfo = CStr(MsgBox(strInfo, MsgBoxStyle.Information, My.Application.Info.Title))
        Return strInfo
    End Function
    ''' <summary>
    ''' Hands the text to the shell, which opens it with its associated program. Any failure is
    ''' swallowed, so the caller gets no sign that nothing opened.
    ''' </summary>
    Public Sub site_to(ByVal strTxt As String) ' Este modulo eModule
        Try
            Process.Start(strTxt) ' Abrir o website principal
        Catch Ex As Exception
        End Try
    End Sub
    Public Sub mail_to(ByVal strTxt As String) ' Este modulo eModule
        ' The anchored pattern requires a local part starting with a word character or "+", an
        ' "@", a domain that begins and ends with a letter or digit, and a final dotted part that
        ' starts and ends with a letter. A final part of one letter fails; two letters pass.
        ' Leading or trailing spaces fail the match.
        Dim rX As New Regex("^[\w+][\w\.+-]*@[a-zA-Z0-9]([\w\.-]*[a-zA-Z0-9])?\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$")
        If rX.IsMatch(strTxt) = False Then
            MsgBox("e-Mail incorreto.")
            Exit Sub
        End If
        Try
            ' Shell start errors, for example when no mail program is registered for "mailto:",
            ' are swallowed silently.
            Process.Start("mailto:" & strTxt.Trim) ' Mandar email
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the DLL, looks up its exported DllRegisterServer and calls it. The result is True only
    ''' when the value passed back is zero; a missing file, a failed load or a missing export
    ''' all return False.
    ''' </summary>
    Public Function ynRegisterDll(ByVal strFileName As String) As Boolean ' Este modulo eModule
        Dim ynOK_Dll As Boolean = False
        ' If file does not exist, return
        If Dir(strFileName, FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Archive) = vbNullString Then
            ynOK_Dll = False
        Else
            ' Ensure file name has null terminator for API calls
            If Right(strFileName, 1) <> vbNullChar Then _
                strFileName = strFileName & vbNullChar
            ' Get a handle to the DLL module
            Dim lngHand As Integer = LoadLibrary(strFileName)
            ' If the handle is valid, then get the function address
            If lngHand = 0 Then
                ynOK_Dll = False
            Else
                Dim lngAddr As Integer
                lngAddr = GetProcAddress(lngHand, "DllRegisterServer" & vbNullChar)
                If lngAddr = 0 Then
                    ynOK_Dll = False
                Else
                    ' Call the Dll Register function
                    lgnTeste = CallWindowProc(lngAddr, 0, 0, 0, 0)
                    ' The return value is also kept in the module field lgnTeste, so other code
                    ' can read the last register result after this call.
                    If lgnTeste = 0 Then ynOK_Dll = True
                End If
                ' Free the library
                If lngHand Then
                    FreeLibrary(lngHand)
                End If
            End If
        End If
        Return ynOK_Dll
    End Function

    Public Sub msgBox10Maximo()
        MsgBox("Utilizador sem licença: restrição com um máximo" & vbCrLf &
                        "de dez registros a serem adicionados!", MsgBoxStyle.Information, My.Application.Info.Title)
    End Sub
    Public Sub msgBox_SenhaInvalida() ' Este modulo eModule
        MsgBox("Senha inválida: tente outra vez!", MsgBoxStyle.Critical, My.Application.Info.Title)
    End Sub
    ''' <summary>
    ''' The YesNo question functions return the MsgBox result as an Integer: Yes is 6 and No is 7.
    ''' DefaultButton2 makes No the default, so pressing Enter declines. Callers must compare
    ''' against 6 to go on.
    ''' </summary>
    Public Function msgBox_Desfra() As Integer ' Este modulo eModule
        Return MsgBox("Esta desfragmentação remove registros" & vbCrLf &
                      "não referenciados por um Título" & vbCrLf &
                      "ou todos Títulos dum Tipo: continuar?",
                       MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, My.Application.Info.Title)
    End Function

    Public Sub showQtdMemoriaRAM() ' Este modulo eModule
        ' Used memory is the total minus available, for physical and virtual summed together. Each
        ' figure is divided by 1048576 to give MB. Example: 8192 MB physical with 3072 free, plus
        ' 4096 MB virtual with 3584 free, gives 8192 + 4096 - 3072 - 3584 = 5632 MB, shown as
        ' "5,632.00" with the culture's separators.
        Dim uso_MEM As Double = My.Computer.Info.TotalPhysicalMemory + My.Computer.Info.TotalVirtualMemory -
                                My.Computer.Info.AvailablePhysicalMemory - My.Computer.Info.AvailableVirtualMemory
        MsgBox("RAM que está a ser utilizada: " & Format((uso_MEM / 1048576), "##,##0.00") & " MB" & vbCrLf &
               "Total Memória Física: " & Format(My.Computer.Info.TotalPhysicalMemory / 1048576, "##,##0.00") & " MB" & vbCrLf &
               "Memória Física Disponível: " & Format(My.Computer.Info.AvailablePhysicalMemory / 1048576, "##,##0.00") & " MB" & vbCrLf &
               "Total Memória Virtual: " & Format(My.Computer.Info.TotalVirtualMemory / 1048576, "##,##0.00") & " MB" & vbCrLf &
               "Memória Virtual Disponível: " & Format(My.Computer.Info.AvailableVirtualMemory / 1048576, "##,##0.00") & " MB",
                MsgBoxStyle.Information, My.Application.Info.Title)
    End Sub

    Public Sub msgBox_NoUser() ' Este modulo eModule
        MsgBox("Senha e Utilizador necessários:" & vbCrLf &
        "tente outra vez!", MsgBoxStyle.Critical, My.Application.Info.Title)
    End Sub

    Public Sub msgBox_Max2Gb() ' Este modulo eModule
        MsgBox("Limite dos 2 GB atingido." & vbCrLf &
        "Pode abrir/gerar outros arquivos!", MsgBoxStyle.Critical, My.Application.Info.Title)
    End Sub
    ''' <summary>
    ''' Returns 6 for Yes and 7 for No, with No as the default button.
    ''' </summary>
    Public Function msgBox_DelImagens() As Integer ' Este modulo eModule
        Return MsgBox("Quer então apagar a imagem existente?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, My.Application.Info.Title)
    End Function

    Public Sub msgBox_BigImagem() ' Este modulo eModule
        MsgBox("Imagem é demasiado grande!", MsgBoxStyle.Information, My.Application.Info.Title)
    End Sub

    Public Sub msgBox_ModuloPrevio() ' Este modulo eModule
        MsgBox("Use o módulo editar ou prévios:" & vbCrLf &
        "tente outra vez!", MsgBoxStyle.Critical, My.Application.Info.Title)
    End Sub

    Public Sub msgBox_MaxChars() ' Este modulo eModule
        MsgBox("Senha com máximo de 256 caracteres!", MsgBoxStyle.Information, My.Application.Info.Title)
    End Sub

    Public Sub msgBox_DataCorrupt()  ' Este modulo eModule
        MsgBox("Password inválida" & vbCrLf &
         "     ou dados corrompidos...", MsgBoxStyle.Critical, My.Application.Info.Title)
    End Sub

    ''' <summary>
    ''' Returns 6 for Yes and 7 for No, with No as the default button, so nothing is cleared unless
    ''' Yes is chosen.
    ''' </summary>
    Public Function msgBox_DelTexto() As Integer ' Este modulo eModule
        Return MsgBox("Apaga todo o texto" & vbCrLf &
        "sem permitir desfazer: continuar?!...",
         MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, My.Application.Info.Title)
    End Function
    Public Sub msgFinalEncontrar()
        MsgBox("Nenhum tópico encontrado" & vbCrLf &
                        "ou fim do texto.", MsgBoxStyle.Information, My.Application.Info.Title)
    End Sub
    ' ______________ RTF variables ______________
    Public rtfFinds As RichTextBoxFinds ' Este modulo eModule
    ''' <summary>
    ''' Find/replace settings are module-level, so a value set by one form stays visible to every
    ''' other caller until it is overwritten.
    ''' </summary>
    Public gsFindText As String
    Public gsReplaceText As String
    Public posFind As Integer
    Public gyMatchCase As Boolean
    Public gyWholeWord As Boolean
    Public gyReplaceAll As Boolean

    ''' <summary>
    ''' Returns True when the file on disk plus the box's text would leave less than 1024 below
    ''' 2147483647. FileLen throws if strPath does not exist, and that exception reaches the caller.
    ''' </summary>
    Public Function ynFileLenMax(ByVal strPath As String, ByVal strRtf As ExtendedRichTextBox) As Boolean ' Este modulo eModule
        Dim ynEndFile As Boolean = False
        ' Example: a file of 2,147,480,000 bytes and 3,000 characters of text give n = 647, under
        ' 1024, so the result is True. A sum above 2147483647 gives a negative n and also True.
        Dim n As Integer = (2147483647 - (FileLen(strPath) + strRtf.TextLength))
        If n < 1024 Then ynEndFile = True
        Return ynEndFile
    End Function
    ''' <summary>
    ''' start_time is set only by startTimeSearching, so it must be called before timeSearching.
    ''' Otherwise the elapsed time is measured from DateTime.MinValue.
    ''' </summary>
    Private start_time, stop_time As DateTime
    Private elapsed_time As TimeSpan
    Public Sub startTimeSearching()
        start_time = Now
    End Sub
    ''' <summary>
    ''' Writes the seconds since startTimeSearching to the label with two decimals, e.g. 1.234 s
    ''' shows "1.23s.". A negative nadaEcontrado also shows the "nothing found" message.
    ''' </summary>
    Public Sub timeSearching(ByVal nadaEcontrado As Integer, ByVal strElapsed_time As Label)
        stop_time = Now
        elapsed_time = stop_time.Subtract(start_time)
        strElapsed_time.Text = elapsed_time.TotalSeconds.ToString("0.00") & "s."
        If nadaEcontrado < 0 Then
            MsgBox("Nenhum tópico encontrado.", MsgBoxStyle.Information, My.Application.Info.Title)
        End If
    End Sub

    ''' <summary>
    ''' Copies the combo's text into wordToSearch (ByRef), then adds it to the items only if no item
    ''' equals it ignoring case. wordToSearch is set even when the word is already there.
    ''' </summary>
    Public Sub addCobs(ByVal cbos As ComboBox, ByRef wordToSearch As String)
        wordToSearch = cbos.Text
        For I As Int16 = 0 To cbos.Items.Count - 1 Step 1
            ' LCase on both sides makes the check case-insensitive: with "Lisboa" listed, typing
            ' "LISBOA" adds nothing.
            If (LCase(cbos.Items(I)) = LCase(wordToSearch)) Then
                Exit Sub
            End If
        Next I
        cbos.Items.Add(wordToSearch)
    End Sub
    Public Sub copyText(ByVal mytext As TextBox)
        Clipboard.SetDataObject(mytext.Text)
    End Sub

    ''' <summary>
    ''' Copies the box's selection to the clipboard and pastes it into cxLogin.rtfTmp. The
    ''' clipboard's earlier contents are replaced as a side effect.
    ''' </summary>
    Public Sub copyRTF(ByVal mytext As ExtendedRichTextBox)
        mytext.Copy()
        cxLogin.rtfTmp.Paste()
    End Sub
    ''' <summary>
    ''' With no selection the whole document is copied; otherwise only the selected RTF is, keeping
    ''' its formatting.
    ''' </summary>
    Public Sub selectionInRtfs(ByVal rtfsIn As ExtendedRichTextBox, ByRef rtfsOut As ExtendedRichTextBox)
        If rtfsIn.SelectionLength = 0 Then rtfsOut.Rtf = rtfsIn.Rtf
        If rtfsIn.SelectionLength > 0 Then rtfsOut.Rtf = rtfsIn.SelectedRtf
    End Sub

    ''' <summary>
    ''' The open-dialog helpers reset FileName and Filter on the shared dlgOpen and return "" on
    ''' cancel. Settings made only by inserirPic, such as CheckFileExists, are not reset here and
    ''' carry over.
    ''' </summary>
    Public Function strFileNameOpenDlgCryptPlus() As String
        With dlgOpen
            .FileName = Nothing
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .ReadOnlyChecked = False
            .Filter = "CryptPlus |*.ArqCryptPlus"
            If (.ShowDialog() = DialogResult.OK) Then
                Return .FileName
            Else
                Return ""
            End If
        End With
    End Function
    Public Function strFileNameOpenDlgZip() As String
        With dlgOpen
            .FileName = Nothing
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .ReadOnlyChecked = False
            .Filter = "Tipo zip |*.zip"
            If (.ShowDialog() = DialogResult.OK) Then
                Return .FileName
            Else
                Return ""
            End If
        End With
    End Function
    ''' <summary>
    ''' Filter_Index is the 1-based position of the chosen filter (1 text, 2 RTF, 3 all, 4 crypt),
    ''' or 0 on cancel. It is meant to be passed to openFilterIndexInPrevio.
    ''' </summary>
    Public Function strFileNameOpenDlg4Types(ByRef Filter_Index As Integer) As String
        With dlgOpen
            .FileName = Nothing
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .ReadOnlyChecked = False
            .Filter = "Tipo Texto |*.txt|Tipo RTF |*.rtf|Tipos todos |*.*|crypt |*.crypt"
            If (.ShowDialog() = DialogResult.OK) Then
                Filter_Index = .FilterIndex
                Return .FileName
            Else
                Filter_Index = 0
                Return ""
            End If
        End With
    End Function

    ''' <summary>
    ''' Opens path_File according to the filter index: 1 loads it as plain text and 2 as RTF into
    ''' cxLogin.rtfTmp and shows the preview; 3 hands it to the shell; 4 starts the password flow.
    ''' Index 0 from a cancelled dialog matches no case and does nothing.
    ''' </summary>
    Public Sub openFilterIndexInPrevio(ByVal intFilter_Index As Integer, ByVal path_File As String)
        Dim s As String = Nothing
        Select Case intFilter_Index
            Case 1 ' Txt Tipo
                Try
                    cxLogin.rtfTmp.Text = System.IO.File.ReadAllText(path_File, System.Text.Encoding.Default)
                    mMDIParent.myPrevio()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.Title)
                End Try
                ' rtfTmp is emptied after myPrevio returns, whether the load succeeded or failed,
                ' so the next load starts from a clear box.
                cxLogin.rtfTmp.Rtf = Nothing
            Case 2 ' Rtf Tipo
                Try
                    cxLogin.rtfTmp.Rtf = System.IO.File.ReadAllText(path_File, System.Text.Encoding.Default)
                    mMDIParent.myPrevio()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.Title)
                End Try
                cxLogin.rtfTmp.Rtf = Nothing
            Case 3 ' Tipos todos ou indefinido
                Try
                    Process.Start(path_File)
                Catch Ex As Exception
                End Try
            Case 4 ' crypt
                ' When the password form is already marked as loaded, the crypt open is skipped so
                ' that a second password form is not started.
                If ynLoadFrmPSW Then Exit Sub
                ' strEncrypted is the module field that openDocCryptInPrevio later decrypts.
                ' Opening the password box comes after this call, so the field is passed before
                ' any password is asked for.
                doCif.openDocCrypt(path_File, strEncrypted)
                mMDIParent.myCxPassWord()
        End Select
    End Sub
    ''' <summary>
    ''' Holds the encrypted text between openFilterIndexInPrevio (crypt case) and
    ''' openDocCryptInPrevio, which reads it once the user gives a password.
    ''' </summary>
    Private strEncrypted As String
    ''' <summary>
    ''' Decrypts strEncrypted with the given password through doBas.strEncryptMelorada. An exception
    ''' there is reported as corrupt data; output that does not start like an RTF document is
    ''' reported as a wrong password; otherwise the text is loaded into rtfTmp and previewed.
    ''' </summary>
    Public Sub openDocCryptInPrevio(ByVal PassWord As String)
        Dim str1 As String = Nothing
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            str1 = doBas.strEncryptMelorada(strEncrypted, PassWord)
        Catch myError As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            msgBox_DataCorrupt()
            Exit Sub
        End Try
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The first 23 characters of a valid result must be the RTF header prefix. A wrong
        ' password yields other text, so this prefix test is how a bad password is told apart from
        ' a good one.
        If Left(str1, 23) <> "{\rtf1\ansi\ansicpg1252" Then
            msgBox_SenhaInvalida()
            Exit Sub
        End If
        If Left(str1, 23) = "{\rtf1\ansi\ansicpg1252" Then
            cxLogin.rtfTmp.Rtf = str1
            mMDIParent.myPrevio()
        End If
    End Sub

    ''' <summary>
    ''' FilterIndex 1 saves as RTF and 2 as plain text. Cancel returns at once, and write errors are
    ''' shown in a message.
    ''' </summary>
    Public Sub save_DialogRTF_TXT_GZ(ByVal rtfsIn As ExtendedRichTextBox)
        With dlgSave
            .Filter = "Tipo RTF |*.rtf|Tipo TXT |*.txt"
            .AddExtension = True
            .FileName = Nothing
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            Try
                If .FilterIndex = 1 Then rtfsIn.SaveFile(.FileName, RichTextBoxStreamType.RichText)
                If .FilterIndex = 2 Then rtfsIn.SaveFile(.FileName, RichTextBoxStreamType.PlainText)
            Catch Ex As Exception
                MsgBox(Ex.Message, MsgBoxStyle.Critical, My.Application.Info.Title)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Opens a new color dialog preset to initColor and returns the picked color on OK, or
    ''' initColor unchanged on cancel. The Using block disposes the dialog on both paths.
    ''' </summary>
    Public Function GetColor(ByVal initColor As System.Drawing.Color) As System.Drawing.Color ' Este modulo eModule
        Using dlgColor As New ColorDialog
            ' Sets the initial color select to the current text color.
            dlgColor.Color = initColor
            dlgColor.AllowFullOpen = True
            dlgColor.AnyColor = True
            dlgColor.FullOpen = True
            dlgColor.ShowHelp = False
            dlgColor.SolidColorOnly = False
            ' Return the chosen color if the user clicks OK
            If (dlgColor.ShowDialog() = DialogResult.OK) Then Return dlgColor.Color
            Return initColor
        End Using
    End Function
    ''' <summary>
    ''' Opens a new font dialog preset to initFont and returns the chosen font on OK, or initFont on
    ''' cancel. The color choice is hidden, so only the face, size and effects can change.
    ''' </summary>
    Public Function GetFont(ByVal initFont As System.Drawing.Font) As System.Drawing.Font ' Este modulo eModule
        Using dlgFont As New FontDialog
            ' Sets the initial font select to the current text font.
            dlgFont.Font = initFont
            dlgFont.AllowSimulations = True
            dlgFont.AllowVectorFonts = True
            dlgFont.AllowVerticalFonts = True
            dlgFont.FontMustExist = True
            dlgFont.ShowHelp = False
            dlgFont.ShowEffects = True
            dlgFont.ShowColor = False
            dlgFont.ShowApply = False
            dlgFont.FixedPitchOnly = False
            If (dlgFont.ShowDialog() = DialogResult.OK) Then Return dlgFont.Font
            Return initFont
        End Using
    End Function
    ''' <summary>
    ''' Clears the tool-strip combo and fills it with the name of each installed font family in the
    ''' order the collection gives them. It returns the same combo as Object.
    ''' </summary>
    Public Function fontNameList(ByVal cbo_FontName As ToolStripComboBox) As Object
        Dim installed_Fonts As New Drawing.Text.InstalledFontCollection()
        Dim font_Family As FontFamily
        cbo_FontName.Items.Clear()
        For Each font_Family In installed_Fonts.Families
            cbo_FontName.Items.Add(font_Family.Name) ' Add this FontFamily to the combo box
        Next
        Return cbo_FontName
    End Function

    ''' <summary>
    ''' Copies the document into the shared rtfPrint and opens page setup on its print document. Any
    ''' error from the dialog is swallowed.
    ''' </summary>
    Public Sub pageSetup(ByVal rtf_Extended As ExtendedRichTextBox) ' Este modulo eModule
        rtfPrint.Rtf = rtf_Extended.Rtf
        dlgPageSetup.Document = rtfPrint.PrintDocument
        Try
            ' The dialog's printer settings are put on the print document, so choices made here
            ' apply when dialogPrint later prints through the same rtfPrint.
            rtfPrint.PrintDocument.PrinterSettings = dlgPageSetup.PrinterSettings
            dlgPageSetup.ShowDialog()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the selection if there is one, otherwise the whole document. Print errors are
    ''' shown in a message.
    ''' </summary>
    Public Sub dialogPrint(ByVal rtf_Extended As ExtendedRichTextBox) ' Este modulo eModule
        If rtf_Extended.SelectionLength = 0 Then rtfPrint.Rtf = rtf_Extended.Rtf
        If rtf_Extended.SelectionLength > 0 Then rtfPrint.Rtf = rtf_Extended.SelectedRtf
        dlgPeview.Document = rtfPrint.PrintDocument
        If dlgPeview.ShowDialog() = DialogResult.OK Then
            Try
                rtfPrint.PrintDocument.Print()
            Catch Ex As Exception
                MsgBox(Ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If
    End Sub
    '*************************** Estados dos formularios ****************************
    Public yLoadNewTitDiversos As Boolean = False
    ''' <summary>
    ''' Form state flags are shared program-wide. A form's ynLoad* flag is read elsewhere to tell
    ''' whether that form is already open; openFilterIndexInPrevio reads ynLoadFrmPSW this way.
    ''' </summary>
    Public yLoadAdItensAcervo As Boolean = False
    Public yForward As Boolean = False
    Public ynFormMDILoad As Boolean = False ' Este modulo
    Public indexSch As Byte = 0
    Public selAcervo As Byte
    Public ynLoadLogin As Boolean = False
    Public ynLoadAbout As Boolean = False
    Public ynLoadMenuInicial As Boolean = False
    ''' <summary>
    ''' When True, openFilterIndexInPrevio returns at once for the crypt type instead of starting
    ''' another password prompt.
    ''' </summary>
    Public ynLoadFrmPSW As Boolean = False
    Public ynLoadCxDataBase As Boolean = False
    Public ynLoadCxImpExp As Boolean = False
    Public ynLoadAteraPSW As Boolean = False
    Public ynLoadAjudas As Boolean = False
    Public ynLoadFichas As Boolean = False
    Public ynLoadCifs As Boolean = False
    Public ynMyCheckFrmIni As Boolean = True
    Public ynLoadLicenca As Boolean = False
    Public ynLoadDocs As Boolean = False
    Public ynLoadIlus As Boolean = False
    Public yAtualizaTodosCboCol As Boolean = False
    Public yAtualizaDiverdosCol As Boolean = False
    Public yAtualizaDiversosDlgAddItens As Boolean = False
    ' Cliente
    Public ynLoadCli As Boolean = False
    ' Concorrentes
    Public ynLoadCon As Boolean = False
    ' Colaboradores
    Public ynLoadCol As Boolean = False
    ' Import/Export
    Public ynLoadAbr As Boolean = False   ' Este modulo eModule
    Public ynLoadExp As Boolean = False
    Public clone_TotalEstados, clone_TotalTemas As Int32
    ' publics
    Public Username_FromLogin As String ' Este modulo eModule
    Public Get_ExternalIp As String
    Public formularioClose As String
    Public ynRemoverRec As Boolean
    Public yPSWLoginMatch_FromLogin As Boolean
    Public yPswLicMatchPswAdmin As Boolean
    Public pswAdmin_FromLogin As String
    Public SN_HD As String
    ''' <summary>
    ''' Holds the last value returned by DllRegisterServer through ynRegisterDll, where 0 means
    ''' success.
    ''' </summary>
    Public lgnTeste As Integer    ' Chamar Dll
    ' API Call for loading DLL
    Private Declare Function CallWindowProc Lib "USER32" Alias "CallWindowProcA" (ByVal _
        lpPrevWndFunc As Int32, ByVal hWnd As Int32, ByVal Msg As Int32, ByVal _
            wParam As Int32, ByVal lParam As Int32) As Int32
    ''' <summary>
    ''' Native entry points used by ynRegisterDll. LoadLibrary uses the ANSI alias, and the file and
    ''' function names are passed with a trailing null character added by the caller. Handles and
    ''' addresses travel as Int32.
    ''' </summary>
    Private Declare Function FreeLibrary Lib "KERNEL32" (ByVal hLibrary As Int32) As Int32
    Private Declare Function GetProcAddress Lib "KERNEL32" (ByVal hLibrary As Int32, ByVal _
                strFunctionName As String) As Int32
    Private Declare Function LoadLibrary Lib "KERNEL32" Alias "LoadLibraryA" _
            (ByVal strFileName As String) As Int32

    ''' <summary>
    ''' Both font helpers replace the font of the shared rtfExtRich: Consolas at 14.25 points
    ''' regular here, or 18.25 points bold in the next method. Character set 0 is passed.
    ''' </summary>
    Public Sub putFontInExtRich() ' Este modulo eModule
        rtfExtRich.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, _
                             System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Public Sub putFontInExtRichBold() ' Este modulo eModule
        rtfExtRich.Font = New System.Drawing.Font("Consolas", 18.25!, System.Drawing.FontStyle.Bold, _
                             System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Public gstrEncrypted_Plus, gstrPSWDocCryptPlus As String
    Public gintfilterIndex As Integer
    Public gbmp As System.Drawing.Bitmap
    ''' <summary>
    ''' When the data label is hidden, this makes it visible along with the record and module
    ''' fields. If it is already visible, nothing changes.
    ''' </summary>
    Public Sub testes() ' Testes finais
        ' _____________TESTAR COMUTADOR______________
        If mMDIParent.Datalabel.Visible = False Then
            mMDIParent.dataRec.Visible = True
            mMDIParent.txtModulo.Visible = True
            mMDIParent.Datalabel.Visible = True
        End If
        ' _____________TESTAR COMUTADOR______________
    End Sub

    ''' <summary>
    ''' Passes all 41 handle fields of udtAce to doAce in three calls: first each collection's main
    ''' and RTF handles plus hdlDivesos, then the hdlTemas* and hdlEsta* handles, then hdlPaises,
    ''' hdlSitios, hdlEstantes, hdlColunas, hdlPrateleiras and the seven hdlTot* handles.
    ''' </summary>
    Public Sub closeAce()
        doAce.closeAcervos(udtAce.hdlLiv, udtAce.hdlLivRtf, udtAce.hdlMus, udtAce.hdlMusRtf,
                                    udtAce.hdlUse, udtAce.hdlUseRtf, udtAce.hdlMod, udtAce.hdlModRtf,
                                    udtAce.hdllic, udtAce.hdllicRtf, udtAce.hdlMoe, udtAce.hdlMoeRtf,
                                    udtAce.hdlSel, udtAce.hdlSelRtf, udtAce.hdlDivesos)

        doAce.closeTemasSituacoes(udtAce.hdlTemasLiv, udtAce.hdlTemasMus, udtAce.hdlTemasSel,
                                  udtAce.hdlTemasMoe, udtAce.hdlTemasUse, udtAce.hdlTemasLic, udtAce.hdlTemasMod,
                                  udtAce.hdlEstaLiv, udtAce.hdlEstaMus, udtAce.hdlEstaSel,
                                  udtAce.hdlEstaMoe, udtAce.hdlEstaUse, udtAce.hdlEstaLic, udtAce.hdlEstaMod)

        doAce.closePaisSitEstPraCol(udtAce.hdlPaises, udtAce.hdlSitios, udtAce.hdlEstantes,
                                    udtAce.hdlColunas, udtAce.hdlPrateleiras, udtAce.hdlTotLiv,
                                    udtAce.hdlTotMus, udtAce.hdlTotUse, udtAce.hdlTotMod, udtAce.hdlTotLic,
                                    udtAce.hdlTotMoe, udtAce.hdlTotSel)
    End Sub

    Public Sub closeExp()
        doExp.closeALLfiles(udtExp.hdlTip, udtExp.hdlRtf)
    End Sub

    Public Sub closeAbr()
        doAbr.closeALLfiles(udtAbr.hdlTip, udtAbr.hdlRtf)
    End Sub

    ''' <summary>
    ''' Passes hdlTip, hdlTit and the 49 handles hdlRtf0 to hdlRtf48, which are every handle field
    ''' of typConcorrentes. A handle added to the structure must also be added here.
    ''' </summary>
    Public Sub closeCon()
        doCon.closeHdls(udtCon.hdlTip, udtCon.hdlTit, udtCon.hdlRtf0, udtCon.hdlRtf1, udtCon.hdlRtf2, udtCon.hdlRtf3, udtCon.hdlRtf4, udtCon.hdlRtf5, udtCon.hdlRtf6, udtCon.hdlRtf7, udtCon.hdlRtf8, udtCon.hdlRtf9, udtCon.hdlRtf10,
                      udtCon.hdlRtf11, udtCon.hdlRtf12, udtCon.hdlRtf13, udtCon.hdlRtf14, udtCon.hdlRtf15, udtCon.hdlRtf16, udtCon.hdlRtf17, udtCon.hdlRtf18, udtCon.hdlRtf19,
                       udtCon.hdlRtf20, udtCon.hdlRtf21, udtCon.hdlRtf22,
                      udtCon.hdlRtf23, udtCon.hdlRtf24, udtCon.hdlRtf25, udtCon.hdlRtf26, udtCon.hdlRtf27, udtCon.hdlRtf28, udtCon.hdlRtf29, udtCon.hdlRtf30, udtCon.hdlRtf31, udtCon.hdlRtf32, udtCon.hdlRtf33, udtCon.hdlRtf34,
                      udtCon.hdlRtf35, udtCon.hdlRtf36, udtCon.hdlRtf37, udtCon.hdlRtf38, udtCon.hdlRtf39, udtCon.hdlRtf40, udtCon.hdlRtf41, udtCon.hdlRtf42, udtCon.hdlRtf43, udtCon.hdlRtf44,
                       udtCon.hdlRtf45, udtCon.hdlRtf46,
                      udtCon.hdlRtf47, udtCon.hdlRtf48)
    End Sub

    ''' <summary>
    ''' Passes hdlTip, hdlTit and the 43 handles hdlRtf0 to hdlRtf42, which are every handle field
    ''' of typClientes.
    ''' </summary>
    Public Sub closeCli()
        doCli.closeHdls(udtCli.hdlTip, udtCli.hdlTit, udtCli.hdlRtf0, udtCli.hdlRtf1, udtCli.hdlRtf2, udtCli.hdlRtf3, udtCli.hdlRtf4, udtCli.hdlRtf5, udtCli.hdlRtf6, udtCli.hdlRtf7, udtCli.hdlRtf8, udtCli.hdlRtf9, udtCli.hdlRtf10,
                      udtCli.hdlRtf11, udtCli.hdlRtf12, udtCli.hdlRtf13, udtCli.hdlRtf14, udtCli.hdlRtf15, udtCli.hdlRtf16, udtCli.hdlRtf17, udtCli.hdlRtf18, udtCli.hdlRtf19,
                       udtCli.hdlRtf20, udtCli.hdlRtf21, udtCli.hdlRtf22,
                      udtCli.hdlRtf23, udtCli.hdlRtf24, udtCli.hdlRtf25, udtCli.hdlRtf26, udtCli.hdlRtf27, udtCli.hdlRtf28, udtCli.hdlRtf29, udtCli.hdlRtf30, udtCli.hdlRtf31, udtCli.hdlRtf32, udtCli.hdlRtf33, udtCli.hdlRtf34,
                      udtCli.hdlRtf35, udtCli.hdlRtf36, udtCli.hdlRtf37, udtCli.hdlRtf38, udtCli.hdlRtf39, udtCli.hdlRtf40, udtCli.hdlRtf41, udtCli.hdlRtf42)
    End Sub

    ''' <summary>
    ''' closeDoc, closeCif and closeFic each pass their structure's tip, tit and rtf handles;
    ''' closeIlu passes hdlPic as well. Together with closeExp and closeAbr, each passes all the
    ''' handle fields its structure has.
    ''' </summary>
    Public Sub closeDoc()
        doDoc.closeFiles(udtDoc.hdlTip, udtDoc.hdlTit, udtDoc.hdlRtf)
    End Sub

    Public Sub closeCif()
        doCif.closeFiles(udtCif.hdlTip, udtCif.hdlTit, udtCif.hdlRtf)
    End Sub

    Public Sub closeIlu()
        doIlu.closeFiles(udtIlu.hdlTip, udtIlu.hdlTit, udtIlu.hdlRtf, udtIlu.hdlPic)
    End Sub

    Public Sub closeFic()
        doFic.closeFiles(udtFic.hdlTip, udtFic.hdlTit, udtFic.hdlRtf)
    End Sub
    ' Todos os formularios
    Public Sub closeFilesALL() ' Este modulo eModule
        ' Delegates to doBas.CloseAll, without going through the per-family udt* structures.
        doBas.CloseAll()
    End Sub
    ''' <summary>
    ''' Saves the box's image to str_Path. On failure, image_Save retries once and reports a second
    ''' failure in a message.
    ''' </summary>
    Public Sub colarPics(ByVal str_Path As String, ByVal pic_Photo As PictureBox) ' Este modulo eModule
        Try
            ' Save with only a path writes the image in its own format, not the one suggested by
            ' the extension of str_Path.
            pic_Photo.Image.Save(str_Path)
        Catch ex As Exception
            image_Save(str_Path, pic_Photo)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for a file name on the shared save dialog and writes the box's image in the format
    ''' picked in the filter. Any error, including a box with no image, is shown in a message.
    ''' </summary>
    Public Sub savePic(ByVal pic_Photo As PictureBox) ' Este modulo eModule
        Try
            With dlgSave
                .FileName = Nothing
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .Filter = "JPEG |*.jpg |GIF |*.gif|PNG |*.png|TIFF |*.tif|Bitmap |*.bmp"
                If (.ShowDialog() = DialogResult.OK) Then
                    ' The image is encoded in the format picked in the filter, in the same order.
                    Dim fmts() As System.Drawing.Imaging.ImageFormat = {System.Drawing.Imaging.ImageFormat.Jpeg, System.Drawing.Imaging.ImageFormat.Gif, System.Drawing.Imaging.ImageFormat.Png, System.Drawing.Imaging.ImageFormat.Tiff, System.Drawing.Imaging.ImageFormat.Bmp}
                    ' Example: choosing "PNG" gives FilterIndex 3, which selects fmts(2),
                    ' ImageFormat.Png.
                    pic_Photo.Image.Save(.FileName, fmts(.FilterIndex - 1))
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file, shows it in the box and writes it to str_Path.
    ''' </summary>
    Public Sub inserirPic(ByVal str_Path As String, ByVal pic_Photo As PictureBox) ' Este modulo eModule
        Dim newImg As Image = Nothing
        Try
            With dlgOpen
                .FileName = Nothing
                .CheckFileExists = True
                .CheckPathExists = True
                .DereferenceLinks = True
                .Filter = "JPEG |*.jpg|GIF |*.gif|PNG |*.png|TIFF |*.tif|Bitmap |*.bmp|Todos Arquivos |*.*"
                .RestoreDirectory = True
                .Multiselect = False
                .ShowReadOnly = False
                .ReadOnlyChecked = False
                .ValidateNames = True
                If (.ShowDialog() = DialogResult.OK) Then
                    ' The picture is read from a copy in memory, so the source file is not locked.
                    ' If it cannot be read, the box keeps its previous image and a message is shown.
                    newImg = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(.FileName)))
                    pic_Photo.Image = newImg
                    pic_Photo.Image.Save(str_Path)
                End If
            End With
        Catch ex As Exception
            ' newImg tells the two failures apart. If it is Nothing, reading or decoding failed
            ' and the message is shown; if it is set, only the save to str_Path failed, and
            ' image_Save tries once more.
            If newImg Is Nothing Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            Else
                image_Save(str_Path, pic_Photo)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Second save attempt used by colarPics and inserirPic. If it also fails, the error is only
    ''' shown in a message and is not passed to the caller.
    ''' </summary>
    Private Sub image_Save(ByVal str_Path As String, ByVal picPhoto As PictureBox) ' Este modulo eModule
        Try
            picPhoto.Image.Save(str_Path)
        Catch ex As Exception
            picPhoto = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the file at str_Path and clears the box. If the first delete fails, the catch tries
    ''' the same delete again; an error from that second attempt reaches the caller, and the box
    ''' keeps its image.
    ''' </summary>
    Public Sub Kill_Image(ByVal str_Path As String, ByVal pic_Photo As PictureBox) ' Este modulo eModule
        Try
            Kill(str_Path)
            pic_Photo.Image = Nothing
        Catch ex As Exception
            Kill(str_Path)
            pic_Photo.Image = Nothing
        End Try
    End Sub
    ' _____________________________________________________________________
    Public Structure typAbr
        ''' <summary>
        ''' typAbr and typExp have the same layout: a tip and an rtf handle, lenRtf, totTips,
        ''' atualTip and a path. closeAbr and closeExp close both handles.
        ''' </summary>
        Public hdlTip As Short
        Public hdlRtf As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public atualTip As Integer
        Public path As String
    End Structure
    ''' <summary>
    ''' One group of fields per collection (Liv, Mus, Use, Mod, lic, Moe, Sel): main, total, RTF,
    ''' hdlTemas and hdlEsta handles, counts, current index and path. The Use group has pathDiv,
    ''' hdlDivesos and divesosTit instead of its own path. Structures are value types, so a copy of
    ''' udtAce in a local is independent; changes must be made on the module field.
    ''' </summary>
    Public Structure typAce
        Public hdlLiv As Short
        Public hdlTotLiv As Short
        Public totalLiv As Integer
        Public hdlLivRtf As Short
        Public pathLiv As String
        Public atualLiv As Integer
        Public hdlTemasLiv As Short
        Public totalTemasLiv As Integer
        Public hdlEstaLiv As Short
        Public totalEstaLiv As Integer
        Public hdlMus As Short
        Public hdlTotMus As Short
        Public totalMus As Integer
        Public hdlMusRtf As Short
        Public pathMus As String
        Public atualMus As Integer
        Public hdlTemasMus As Short
        Public totalTemasMus As Integer
        Public hdlEstaMus As Short
        Public totalEstaMus As Integer
        Public hdlUse As Short
        Public hdlTotUse As Short
        Public totalUse As Integer
        Public hdlUseRtf As Short
        Public hdlDivesos As Short
        Public divesosTit As String
        Public pathDiv As String
        Public atualUse As Integer
        Public hdlTemasUse As Short
        Public totalTemasUse As Integer
        Public hdlEstaUse As Short
        Public totalEstaUse As Integer
        Public hdlMod As Short
        Public hdlTotMod As Short
        Public totalMod As Integer
        Public hdlModRtf As Short
        Public pathMod As String
        Public atualMod As Integer
        Public hdlTemasMod As Short
        Public totalTemasMod As Integer
        Public hdlEstaMod As Short
        Public totalEstaMod As Integer
        Public hdllic As Short
        Public hdlTotLic As Short
        Public totalLic As Integer
        Public hdllicRtf As Short
        Public pathLic As String
        Public atualLic As Integer
        Public hdlTemasLic As Short
        Public totalTemasLic As Integer
        Public hdlEstaLic As Short
        Public totalEstaLic As Integer
        Public hdlMoe As Short
        Public hdlTotMoe As Short
        Public totalMoe As Integer
        Public hdlMoeRtf As Short
        Public pathMoe As String
        Public atualMoe As Integer
        Public hdlTemasMoe As Short
        Public totalTemasMoe As Integer
        Public hdlEstaMoe As Short
        Public totalEstaMoe As Integer
        Public hdlSel As Short
        Public hdlTotSel As Short
        Public totalSel As Integer
        Public hdlSelRtf As Short
        Public pathSel As String
        Public atualSel As Integer
        Public hdlTemasSel As Short
        Public totalTemasSel As Integer
        Public hdlEstaSel As Short
        Public totalEstaSel As Integer
        Public hdlPaises As Short
        Public totalPaises As Integer
        Public hdlSitios As Short
        Public totalSitios As Integer
        Public hdlEstantes As Short
        Public totalEstantes As Integer
        Public hdlColunas As Short
        Public totalColunas As Integer
        Public hdlPrateleiras As Short
        Public totalPrateleiras As Integer
        Public path As String
    End Structure
    ''' <summary>
    ''' Header fields (tip and tit handles, totals, current, first, last, next and back positions,
    ''' path, numPic) followed by hdlRtf0 to hdlRtf42, each handle with its own lenRtf length field.
    ''' </summary>
    Public Structure typClientes
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf0 As Short
        Public lenRtf0 As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public FirstTit As Integer
        Public LastTit As Integer
        Public NextTit As Integer
        Public BackTit As Integer
        Public path As String
        Public numPic As Integer
        Public hdlRtf1 As Short
        Public lenRtf1 As Integer
        Public hdlRtf2 As Short
        Public lenRtf2 As Integer
        Public hdlRtf3 As Short
        Public lenRtf3 As Integer
        Public hdlRtf4 As Short
        Public lenRtf4 As Integer
        Public hdlRtf5 As Short
        Public lenRtf5 As Integer
        Public hdlRtf6 As Short
        Public lenRtf6 As Integer
        Public hdlRtf7 As Short
        Public lenRtf7 As Integer
        Public hdlRtf8 As Short
        Public lenRtf8 As Integer
        Public hdlRtf9 As Short
        Public lenRtf9 As Integer
        Public hdlRtf10 As Short
        Public lenRtf10 As Integer
        Public hdlRtf11 As Short
        Public lenRtf11 As Integer
        Public hdlRtf12 As Short
        Public lenRtf12 As Integer
        Public hdlRtf13 As Short
        Public lenRtf13 As Integer
        Public hdlRtf14 As Short
        Public lenRtf14 As Integer
        Public hdlRtf15 As Short
        Public lenRtf15 As Integer
        Public hdlRtf16 As Short
        Public lenRtf16 As Integer
        Public hdlRtf17 As Short
        Public lenRtf17 As Integer
        Public hdlRtf18 As Short
        Public lenRtf18 As Integer
        Public hdlRtf19 As Short
        Public lenRtf19 As Integer
        Public hdlRtf20 As Short
        Public lenRtf20 As Integer
        Public hdlRtf21 As Short
        Public lenRtf21 As Integer
        Public hdlRtf22 As Short
        Public lenRtf22 As Integer
        Public hdlRtf23 As Short
        Public lenRtf23 As Integer
        Public hdlRtf24 As Short
        Public lenRtf24 As Integer
        Public hdlRtf25 As Short
        Public lenRtf25 As Integer
        Public hdlRtf26 As Short
        Public lenRtf26 As Integer
        Public hdlRtf27 As Short
        Public lenRtf27 As Integer
        Public hdlRtf28 As Short
        Public lenRtf28 As Integer
        Public hdlRtf29 As Short
        Public lenRtf29 As Integer
        Public hdlRtf30 As Short
        Public lenRtf30 As Integer
        Public hdlRtf31 As Short
        Public lenRtf31 As Integer
        Public hdlRtf32 As Short
        Public lenRtf32 As Integer
        Public hdlRtf33 As Short
        Public lenRtf33 As Integer
        Public hdlRtf34 As Short
        Public lenRtf34 As Integer
        Public hdlRtf35 As Short
        Public lenRtf35 As Integer
        Public hdlRtf36 As Short
        Public lenRtf36 As Integer
        Public hdlRtf37 As Short
        Public lenRtf37 As Integer
        Public hdlRtf38 As Short
        Public lenRtf38 As Integer
        Public hdlRtf39 As Short
        Public lenRtf39 As Integer
        Public hdlRtf40 As Short
        Public lenRtf40 As Integer
        Public hdlRtf41 As Short
        Public lenRtf41 As Integer
        Public hdlRtf42 As Short
        Public lenRtf42 As Integer
    End Structure
    ''' <summary>
    ''' Same layout as typClientes but with hdlRtf0 to hdlRtf48, so it has six more handle and
    ''' length pairs.
    ''' </summary>
    Public Structure typConcorrentes
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf0 As Short
        Public lenRtf0 As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public FirstTit As Integer
        Public LastTit As Integer
        Public NextTit As Integer
        Public BackTit As Integer
        Public path As String
        Public numPic As Integer
        Public hdlRtf1 As Short
        Public lenRtf1 As Integer
        Public hdlRtf2 As Short
        Public lenRtf2 As Integer
        Public hdlRtf3 As Short
        Public lenRtf3 As Integer
        Public hdlRtf4 As Short
        Public lenRtf4 As Integer
        Public hdlRtf5 As Short
        Public lenRtf5 As Integer
        Public hdlRtf6 As Short
        Public lenRtf6 As Integer
        Public hdlRtf7 As Short
        Public lenRtf7 As Integer
        Public hdlRtf8 As Short
        Public lenRtf8 As Integer
        Public hdlRtf9 As Short
        Public lenRtf9 As Integer
        Public hdlRtf10 As Short
        Public lenRtf10 As Integer
        Public hdlRtf11 As Short
        Public lenRtf11 As Integer
        Public hdlRtf12 As Short
        Public lenRtf12 As Integer
        Public hdlRtf13 As Short
        Public lenRtf13 As Integer
        Public hdlRtf14 As Short
        Public lenRtf14 As Integer
        Public hdlRtf15 As Short
        Public lenRtf15 As Integer
        Public hdlRtf16 As Short
        Public lenRtf16 As Integer
        Public hdlRtf17 As Short
        Public lenRtf17 As Integer
        Public hdlRtf18 As Short
        Public lenRtf18 As Integer
        Public hdlRtf19 As Short
        Public lenRtf19 As Integer
        Public hdlRtf20 As Short
        Public lenRtf20 As Integer
        Public hdlRtf21 As Short
        Public lenRtf21 As Integer
        Public hdlRtf22 As Short
        Public lenRtf22 As Integer
        Public hdlRtf23 As Short
        Public lenRtf23 As Integer
        Public hdlRtf24 As Short
        Public lenRtf24 As Integer
        Public hdlRtf25 As Short
        Public lenRtf25 As Integer
        Public hdlRtf26 As Short
        Public lenRtf26 As Integer
        Public hdlRtf27 As Short
        Public lenRtf27 As Integer
        Public hdlRtf28 As Short
        Public lenRtf28 As Integer
        Public hdlRtf29 As Short
        Public lenRtf29 As Integer
        Public hdlRtf30 As Short
        Public lenRtf30 As Integer
        Public hdlRtf31 As Short
        Public lenRtf31 As Integer
        Public hdlRtf32 As Short
        Public lenRtf32 As Integer
        Public hdlRtf33 As Short
        Public lenRtf33 As Integer
        Public hdlRtf34 As Short
        Public lenRtf34 As Integer
        Public hdlRtf35 As Short
        Public lenRtf35 As Integer
        Public hdlRtf36 As Short
        Public lenRtf36 As Integer
        Public hdlRtf37 As Short
        Public lenRtf37 As Integer
        Public hdlRtf38 As Short
        Public lenRtf38 As Integer
        Public hdlRtf39 As Short
        Public lenRtf39 As Integer
        Public hdlRtf40 As Short
        Public lenRtf40 As Integer
        Public hdlRtf41 As Short
        Public lenRtf41 As Integer
        Public hdlRtf42 As Short
        Public lenRtf42 As Integer
        Public hdlRtf43 As Short
        Public lenRtf43 As Integer
        Public hdlRtf44 As Short
        Public lenRtf44 As Integer
        Public hdlRtf45 As Short
        Public lenRtf45 As Integer
        Public hdlRtf46 As Short
        Public lenRtf46 As Integer
        Public hdlRtf47 As Short
        Public lenRtf47 As Integer
        Public hdlRtf48 As Short
        Public lenRtf48 As Integer
    End Structure
    ''' <summary>
    ''' Same fields as typAbr; udtExp's two handles are closed by closeExp.
    ''' </summary>
    Public Structure typExp
        Public hdlTip As Short
        Public hdlRtf As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public atualTip As Integer
        Public path As String
    End Structure
    ''' <summary>
    ''' Tip, tit and rtf handles with the usual total, current and first/last/next/back positions,
    ''' plus numPic and codigoPais.
    ''' </summary>
    Public Structure typFic
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public firstTit As Integer
        Public lastTit As Integer
        Public nextTit As Integer
        Public backTit As Integer
        Public path As String
        Public numPic As Integer
        Public codigoPais As Integer
    End Structure
    ''' <summary>
    ''' Adds to the tip/tit/rtf set a hdlPic handle and a second set of positions for pictures
    ''' (totalPics, atualPic, FirstPic to BackPic, numPicsInTit).
    ''' </summary>
    Public Structure typIlus
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf As Short
        Public hdlPic As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public firstTit As Integer
        Public lastTit As Integer
        Public nextTit As Integer
        Public backTit As Integer
        Public path As String
        Public numPicsInTit As Integer
        Public numPic As Integer
        Public totalPics As Integer
        Public atualPic As Integer
        Public FirstPic As Integer
        Public LastPic As Integer
        Public NextPic As Integer
        Public BackPic As Integer
    End Structure
    ''' <summary>
    ''' varCif and varDoc have identical fields: three handles, lenRtf, totals, current and
    ''' first/last/next/back positions, and a path.
    ''' </summary>
    Public Structure varCif
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public firstTit As Integer
        Public lastTit As Integer
        Public nextTit As Integer
        Public backTit As Integer
        Public path As String
    End Structure
    Public Structure varDoc
        Public hdlTip As Short
        Public hdlTit As Short
        Public hdlRtf As Short
        Public lenRtf As Integer
        Public totTips As Integer
        Public totTits As Integer
        Public totalTitsInTip As Integer
        Public numTitInTits As Integer
        Public atualTip As Integer
        Public atualTit As Integer
        Public firstTit As Integer
        Public lastTit As Integer
        Public nextTit As Integer
        Public backTit As Integer
        Public path As String
    End Structure
    ''' <summary>
    ''' Holds the licence values carried from login (a flag, text and data string), plus a handle
    ''' and a path.
    ''' </summary>
    Public Structure varLic
        Public ylicenca_FromLogin As Boolean
        Public hdl As Short
        Public sLicenca_FromLogin As String
        Public data_FromLogin As String
        Public path As String
    End Structure
    ''' <summary>
    ''' Holds search values (strSearch, sTit, start, cboTit, SelectedIndex), a file path and the
    ''' price, unit and total-cost numbers, all in the shared udt.
    ''' </summary>
    Public Structure varT
        Public yn As Boolean
        Public strSearch As String
        Public sTit As String
        Public pathFile As String
        Public start As Integer
        Public cboTit As String
        Public SelectedIndex As Integer
        Public dblPrecoNaPraca As Double
        Public dblPrecoFacial As Double
        Public sgl_Iva As Single
        Public intNumUni As Integer
        Public dblPrecoUni As Double
        Public dblTotalCustoUni As Double
    End Structure
    ''' <summary>
    ''' Only a handle and a path, kept in the shared udtUser.
    ''' </summary>
    Public Structure varUsers
        Public hdl As Short
        Public path As String
    End Structure
End Module
