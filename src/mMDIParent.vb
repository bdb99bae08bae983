' Hosts the application's MDI main window, restoring its saved bounds and a nine-character module
' flag string from My.Settings at load and writing them back on close. At startup, every module
' whose flag is "1" is opened through moduloSelect. moduloSelect refuses more than nine entries
' for unlicensed users and relies on shared ynLoad flags, so a module that is already open is not
' opened again. dataRegistroModulo keeps the record-date labels matched to the active or remaining
' module window, coordinating with closeModulo through the shared formularioClose text and the
' ynFormMDILoad flag. Closing saves settings, fades the window, closes files and ends the process.
Imports GreatMark

Public Class mMDIParent
    ''' <summary>
    ''' Nine characters, one per startup module, in the order the menu handlers below use (1 =
    ''' yahooSearch … 9 = modulo_Colec). A "1" at position n makes Load open that module; e.g.
    ''' "101000001" opens modules 0, 2 and 10.
    ''' </summary>
    Private modulo_Checked As String       ' foi escolhido módulo
    ''' <summary>
    ''' Set by dataRegistroModulo when its scan finds a module window still open; if it stays False,
    ''' the record labels are hidden.
    ''' </summary>
    Private myOk As Boolean = False
    ''' <summary>
    ''' True only while Load runs, so the nine-entry limit in moduloSelect skips a module silently
    ''' at startup instead of showing a message box.
    ''' </summary>
    Private firstINI As Boolean = True

    Private Sub StatusBarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' The setting changes in memory here and reaches disk only through My.Settings.Save in
        ' FormClosing; the statistics are refreshed on showing because my_Estatisticas does
        ' nothing while the bar is hidden.
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
        My.Settings.Status_Visible = StatusStrip.Visible
        If My.Settings.Status_Visible Then my_Estatisticas()
    End Sub

    Private Sub MenuJanela_Click(sender As System.Object, e As System.EventArgs) Handles MenuJanela.Click
        If MenuJanela.Checked Then
            myMenuInicial()
        ElseIf Not MenuJanela.Checked Then
            ' closeModulo closes the first child whose title equals this text, so it must match
            ' the initial menu window's title exactly.
            formularioClose = "Menu Inicial"        ' fecha menu exposição
            closeModulo()
        End If
    End Sub

    Public Sub frmToFront()
        ' Exits when already Normal; a Minimized window (hidden by the SizeChanged handler) or a
        ' Maximized one is shown and restored to Normal.
        If (Me.WindowState = FormWindowState.Normal) Then Exit Sub

        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
    End Sub

    Private Sub meOpacity()
        ' Fades from 60% opacity down by 0.01 per step, about 60 steps, pumping messages and
        ' sleeping 1 ms each time so the fade is drawn before the process ends.
        Dim Sngi As Single = 0.6

        Do
            Me.Opacity = Sngi
            Application.DoEvents()
            Threading.Thread.Sleep(1)
            Sngi = Sngi - 0.01!
        Loop Until Sngi < 0
    End Sub

    Private Sub mMDIParent_Load(sender As Object, e As EventArgs) Handles Me.Load

        '  next line = permite gravar e aceder dimensões do MDI parent
        Me.StartPosition = FormStartPosition.Manual ' Mono centres a CenterScreen form after Load
        ' Manual start position makes the saved location take effect rather than being overridden
        ' by centring.
        Me.Location = My.Settings.locMDI
        Me.Size = My.Settings.sizeMDI
        modulo_Checked = My.Settings.moduloChecked
        MenuJanela.Checked = My.Settings.myCheckFrmIni
        ' The menu state is copied into the shared ynMyCheckFrmIni, which is what FormClosing
        ' saves back, not MenuJanela.Checked.
        ynMyCheckFrmIni = My.Settings.myCheckFrmIni
        StatusStrip.Visible = My.Settings.Status_Visible
        StatusBarToolStripMenuItem.Checked = My.Settings.Status_Visible
        If My.Settings.myCheckFrmIni Then
            myMenuInicial()
        End If

        ' ynFormMDILoad is set only after this, so the index change reaches moduloSelect through
        ' the combo handler only if the flag was already True.
        ComboBoxModulos.SelectedIndex = 0
        ynFormMDILoad = True

        ' A negative X or Y moves the window to (7,7); either dimension under 300 resets the size
        ' to 956 x 591.
        If Me.Location.Y < 0 Or Me.Location.X < 0 Then 'if it's off the screen,
            Me.Location = New System.Drawing.Point(7, 7) 'set it to the top-left.
        End If
        If Me.Size.Height < 300 Or Me.Size.Width < 300 Then 'if it's too small,
            Me.Size = New System.Drawing.Size(956, 591) 'set it to a decent size :-)
        End If

        ' A missing or unreadable image raises an exception, which leaves the form with no
        ' background instead of stopping Load.
        Try
            Me.BackgroundImage = Image.FromFile(pathApl & "BIL.jpg")
        Catch ex As Exception
            Me.BackgroundImage = Nothing
        End Try

        ' next module activated according to check boxes
        If Mid(modulo_Checked, 1, 1) = "1" Then  ' módulo fichas
            moduloSelect(0)
            yahooSearch.Checked = True
        End If


        If Mid(modulo_Checked, 2, 1) = "1" Then  '  módulo documentos
            moduloSelect(1)
            you_tube.Checked = True
        End If


        If Mid(modulo_Checked, 3, 1) = "1" Then  '  módulo cifrados
            moduloSelect(2)
            wikipedia.Checked = True
        End If


        If Mid(modulo_Checked, 4, 1) = "1" Then  '  módulo ilustrados
            moduloSelect(3)
            modulo_Ilustrados.Checked = True
        End If


        If Mid(modulo_Checked, 5, 1) = "1" Then  '  módulo clientes
            moduloSelect(6)
            modulo_Clientes.Checked = True
        End If


        If Mid(modulo_Checked, 6, 1) = "1" Then  '  módulo concorrentes
            moduloSelect(7)
            modulo_Conc.Checked = True
        End If

        If Mid(modulo_Checked, 7, 1) = "1" Then  '  módulo abreviaturas
            moduloSelect(8)
            modulo_Abr.Checked = True
        End If


        If Mid(modulo_Checked, 8, 1) = "1" Then  '  módulo expressoes
            moduloSelect(9)
            modulo_Exp.Checked = True
        End If


        If Mid(modulo_Checked, 9, 1) = "1" Then  '  módulo coleções -acervo
            moduloSelect(10)
            modulo_Colec.Checked = True
        End If

        my_Estatisticas()
        ' From here on, limit hits in moduloSelect show msgBox10Maximo instead of passing
        ' silently.
        firstINI = False
    End Sub
    ''' <summary>
    ''' The case number matches the ComboBoxModulos index. For cases 0–3, 6, 7 and 10, an unlicensed
    ''' user with more than nine entries is stopped first (e.g. 10 entries are stopped, 9 pass), and
    ''' only then is the ynLoad flag checked so an open module is not duplicated. Cases 8 and 9
    ''' check the flag first, and cases 4 and 5 have no limit.
    ''' </summary>
    Public Sub moduloSelect(ByVal mySelModulo As Byte)
        Select Case mySelModulo
            Case 0
                If Not udtLic.ylicenca_FromLogin And udtFic.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                If ynLoadFichas Then Exit Sub
                inicioFichas()
            Case 1
                If Not udtLic.ylicenca_FromLogin And udtDoc.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                If ynLoadDocs Then Exit Sub
                inicioDocs()
            Case 2
                If Not udtLic.ylicenca_FromLogin And udtCif.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                If ynLoadCifs Then Exit Sub
                inicioCifs()
            Case 3
                If Not udtLic.ylicenca_FromLogin And udtIlu.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If
                If ynLoadIlus Then Exit Sub
                inicioIlus()
            Case 4
                If ynLoadLicenca Then Exit Sub
                Call inicioLicenca()
            Case 5
                If ynLoadAteraPSW Then Exit Sub
                mudarPSW()
            Case 6
                If Not udtLic.ylicenca_FromLogin And udtCli.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If
                If ynLoadCli Then Exit Sub
                inicioCli()
            Case 7
                If Not udtLic.ylicenca_FromLogin And udtCon.totTits > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                If ynLoadCon Then Exit Sub
                inicioCon()
            Case 8
                If ynLoadAbr Then Exit Sub

                If Not udtLic.ylicenca_FromLogin And udtAbr.totTips > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                inicioAbr()
            Case 9
                If ynLoadExp Then Exit Sub

                If Not udtLic.ylicenca_FromLogin And udtExp.totTips > 9 Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If

                inicioExp()
            Case 10
                ' Collections count as over the limit if any one of the seven totals exceeds nine.
                If Not udtLic.ylicenca_FromLogin And (udtAce.totalLiv > 9 Or udtAce.totalMus > 9 Or udtAce.totalUse > 9 _
                    Or udtAce.totalMod > 9 Or udtAce.totalLic > 9 Or udtAce.totalMoe > 9 Or udtAce.totalSel > 9) Then
                    If firstINI Then Exit Sub
                    msgBox10Maximo()
                    Exit Sub
                End If
                If ynLoadCol Then Exit Sub
                inicioCol()
        End Select
    End Sub
    Public Sub closeModulo()
        ' dataRegistroModulo returns early while this is False, so the label logic stays idle
        ' during the close; the flag is restored afterwards.
        ynFormMDILoad = False
        For Each ChildForm As Form In Me.MdiChildren    ' fecha módulo
            ' Only the first window whose title matches is closed, and the request text is cleared
            ' so it is not reused.
            If formularioClose = ChildForm.Text Then
                ChildForm.Close()
                Exit For
            End If
        Next
        formularioClose = vbNullString
        ynFormMDILoad = True
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Same guard as closeModulo. The initial menu closes with the rest, so its menu item is
        ' unchecked and the record labels are hidden because no module remains.
        ynFormMDILoad = False
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
        MenuJanela.Checked = False
        dataRec.Visible = False
        txtModulo.Visible = False
        Datalabel.Visible = False
        ynFormMDILoad = True
    End Sub

    Private Sub mMDIParent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ynFormMDILoad = False
        ' Restores a minimized or maximized window first, so the Location and Size saved next are
        ' the normal bounds.
        frmToFront()                        '  antes de gravar trás forma ao topo
        My.Settings.locMDI = Me.Location    'permite gravar e aceder dimensões do MDI parent
        My.Settings.sizeMDI = Me.Size
        My.Settings.moduloChecked = modulo_Checked
        My.Settings.Status_Visible = StatusStrip.Visible
        My.Settings.myCheckFrmIni = ynMyCheckFrmIni
        My.Settings.Save()

        meOpacity()

        closeFilesALL()

        ' End terminates the process immediately after the fade and file closing, so no further
        ' closing events of this form run.
        Me.Dispose()
        End
    End Sub
    Public Sub myCxPassWord()
        ' While ynLoadFrmPSW is True, further calls do nothing, keeping a single password window.
        If ynLoadFrmPSW Then Exit Sub

        Dim F As New cxPassWord
        F.MdiParent = Me
        F.Show()
        ynLoadFrmPSW = True
    End Sub
    Public Sub my_Estatisticas()
        ' Skipped while the status bar is hidden; both branches build the same counts and differ
        ' only in the licence phrase, with whatever GetExternalIp returns appended at the end.
        If Not My.Settings.Status_Visible Then
            Exit Sub
        End If
        If udtLic.ylicenca_FromLogin Then
            myEstatistica.Text = "Utilizador com Licença." & _
                    ";   Documentos: " & udtDoc.totTits & _
                    ";   Cifrados: " & udtCif.totTits & _
                    ";   Contatos: " & udtFic.totTits & _
                    ";   Ilustrados e Imagens: " & udtIlu.totTits & " - " & udtIlu.totalPics & _
                    ";   Concorrentes: " & udtCon.totTits & _
                    ";   Clientes: " & udtCli.totTits & _
                    ";   Abreviaturas: " & udtAbr.totTips & _
                    ";   Expressões: " & udtExp.totTips & GetExternalIp()

        Else
            myEstatistica.Text = "Utilizador Sem Licença." & _
                    ";   Documentos: " & udtDoc.totTits & _
                    ";   Cifrados: " & udtCif.totTits & _
                    ";   Contatos: " & udtFic.totTits & _
                    ";   Ilustrados e Imagens: " & udtIlu.totTits & " - " & udtIlu.totalPics & _
                    ";   Concorrentes: " & udtCon.totTits & _
                    ";   Clientes: " & udtCli.totTits & _
                    ";   Abreviaturas: " & udtAbr.totTips & _
                    ";   Expressões: " & udtExp.totTips & GetExternalIp()
        End If

    End Sub
    Public Sub dataRegistroModulo()
        ' Two modes. When formularioClose is "FechoModulo", a module is closing, and the remaining
        ' children are scanned for one to report. Otherwise the labels are shown and dataRec is
        ' set from the active child's title.
        If Not ynFormMDILoad Then Exit Sub

        Dim mdiChild As Form = ActiveMdiChild

        ' The request text is consumed immediately so that the next call uses the active-child
        ' mode.
        If formularioClose = "FechoModulo" Then
            myOk = False
            formularioClose = vbNullString

            dataRec.Text = vbNullString
            For Each ChildForm As Form In Me.MdiChildren

                ' A window is skipped when txtModulo holds its own "Fecho" text. E.g. with
                ' txtModulo "Fecho Cifrados" and children "Cifrados" then "Clientes", Cifrados is
                ' passed over and Clientes sets dataRec to myDataRecCli and txtModulo to "Módulo
                ' Clientes".
                If ChildForm.Text = "Contatos pessoais do Administrador" And txtModulo.Text <> "Fecho Contatos" Then
                    dataRec.Text = myDataRecFic
                    txtModulo.Text = "Módulo Contatos"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Documentos" And txtModulo.Text <> "Fecho Documentos" Then
                    dataRec.Text = myDataRecDoc
                    txtModulo.Text = "Módulo Documentos"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Cifrados" And txtModulo.Text <> "Fecho Cifrados" Then
                    dataRec.Text = myDataRecCif
                    txtModulo.Text = "Módulo Cifrados"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Ilustrados" And txtModulo.Text <> "Fecho Ilustrados" Then
                    dataRec.Text = myDataRecIlu
                    txtModulo.Text = "Módulo Ilustrados"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Clientes" And txtModulo.Text <> "Fecho Clientes" Then
                    dataRec.Text = myDataRecCli
                    txtModulo.Text = "Módulo Clientes"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Marketing - Concorrentes" And txtModulo.Text <> "Fecho Concorrentes" Then
                    dataRec.Text = myDataRecCon
                    txtModulo.Text = "Módulo Concorrentes"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Abreviaturas" And txtModulo.Text <> "Fecho Abreviaturas" Then
                    dataRec.Text = myDataRecAbr
                    txtModulo.Text = "Módulo Abreviaturas"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Expressões" And txtModulo.Text <> "Fecho Expressões" Then
                    dataRec.Text = myDataRecExp
                    txtModulo.Text = "Módulo Expressões"
                    myOk = True
                    Exit For
                ElseIf ChildForm.Text = "Coleções - Bibliotecas" And txtModulo.Text <> "Fecho Coleções" Then
                    dataRec.Text = myDataRecAce
                    txtModulo.Text = "Módulo Coleções"
                    myOk = True
                    Exit For
                End If
            Next

            ' No module window is left to report, so all three record controls are hidden.
            If Not myOk Then
                dataRec.Visible = False
                txtModulo.Visible = False
                Datalabel.Visible = False
            End If

            Exit Sub
        End If

        dataRec.Visible = True
        txtModulo.Visible = True
        Datalabel.Visible = True
        ' Titles with no branch here leave dataRec showing its previous text while the labels
        ' become visible.
        If mdiChild.Text = "Contatos pessoais do Administrador" Then
            dataRec.Text = myDataRecFic
        ElseIf mdiChild.Text = "Documentos" Then
            dataRec.Text = myDataRecDoc
        ElseIf mdiChild.Text = "Cifrados" Then
            dataRec.Text = myDataRecCif
        ElseIf mdiChild.Text = "Ilustrados" Then
            dataRec.Text = myDataRecIlu
        ElseIf mdiChild.Text = "Clientes" Then
            dataRec.Text = myDataRecCli
        ElseIf mdiChild.Text = "Marketing - Concorrentes" Then
            dataRec.Text = myDataRecCon
        ElseIf mdiChild.Text = "Abreviaturas" Then
            dataRec.Text = myDataRecAbr
        ElseIf mdiChild.Text = "Expressões" Then
            dataRec.Text = myDataRecExp
        ElseIf mdiChild.Text = "Coleções - Bibliotecas" Then
            dataRec.Text = myDataRecAce
        End If

    End Sub
    Public Sub myDlgAdItensAcervo()
        ' Opens a new dialog on each call and records yLoadAdItensAcervo as set.
        Dim F As New dlgAdItensAcervo
        F.MdiParent = Me
        F.Show()
        yLoadAdItensAcervo = True
    End Sub

    Public Sub myDlgNewTitDiversos()
        ' Same single-instance guard as the other dialog openers, using yLoadNewTitDiversos.
        If yLoadNewTitDiversos Then
            Exit Sub
        End If

        Dim F As New dlgNewTitDiversos
        F.MdiParent = Me
        F.Show()
        yLoadNewTitDiversos = True
    End Sub

    Public Sub myPicEditor()
        Dim mdiChild As Form = ActiveMdiChild
        ' If the image editor is already active, its canvas is reloaded instead of opening another
        ' editor.
        If mdiChild.Text = "Editor Imagens" Then
            Dim myImg As New ImageHandler
            Dim mypicCtrl As caSharp.Canvas = TryCast(mdiChild.ActiveControl, caSharp.Canvas)
            Dim mypicCtrl2 As PictureBox = TryCast(mdiChild.ActiveControl, PictureBox)

            Cursor.Current = Cursors.WaitCursor
            Try
                ' The canvas is the image plus 200 pixels each way, with the image drawn at
                ' (100,100), leaving a 100-pixel margin all round; e.g. 800 x 600 gives a 1000 x
                ' 800 canvas.
                gbmp = New Bitmap(pathAtualPic)
                myImg.BitmapPath = pathAtualPic
                mypicCtrl.CanvasSize = New Size(gbmp.Size.Width + 200, gbmp.Size.Height + 200)
                mypicCtrl.ImageLocation = New Point(100, 100)
                mypicCtrl.CanvasImage = gbmp
            Catch
                ' If the file at pathAtualPic cannot be loaded, the image currently in the active
                ' PictureBox is used instead.
                gbmp = mypicCtrl2.Image
                mypicCtrl.CanvasSize = New Size(gbmp.Size.Width + 200, gbmp.Size.Height + 200)
                mypicCtrl.ImageLocation = New Point(100, 100)
                mypicCtrl.CanvasImage = gbmp
                gbmp = Nothing
            End Try

            Cursor.Current = Cursors.Default
        Else
            ' The editor is shown before ampliarPic is called with the current picture path.
            Dim F As New mPicEditor
            F.MdiParent = Me
            F.Show()
            F.ampliarPic(pathAtualPic)
        End If
    End Sub
    Public Sub myPrevio()
        Dim mdiChild As Form = ActiveMdiChild
        ' Reuses an open "Prévios" window by copying the RTF into its active rich text box;
        ' otherwise a new preview gets the same RTF after it is shown.
        If mdiChild IsNot Nothing AndAlso mdiChild.Text = "Prévios" Then
            Dim myTxtCxChild As caSharp.ExtendedRichTextBox = TryCast(mdiChild.ActiveControl, caSharp.ExtendedRichTextBox)
            myTxtCxChild.Rtf = cxLogin.rtfTmp.Rtf
        Else
            Dim F As New mPrevio
            F.MdiParent = Me
            F.Show()
            F.rtfDoc.Rtf = cxLogin.rtfTmp.Rtf
        End If
    End Sub

    ' modulos
    Private Sub inicioFichas()
        ' Each inicio routine below follows the same pattern: create the module window as an MDI
        ' child, show it and set the ynLoad flag that moduloSelect checks before opening another.
        Dim F As New mContatos
        F.MdiParent = Me
        F.Show()
        ynLoadFichas = True
    End Sub
    Private Sub inicioDocs()
        Dim F As New mDocs
        F.MdiParent = Me
        F.Show()
        ynLoadDocs = True
    End Sub
    Private Sub inicioIlus()
        Dim F As New mIllustrated
        F.MdiParent = Me
        F.Show()
        ynLoadIlus = True
    End Sub
    Private Sub inicioCifs()
        Dim F As New mEncrypted
        F.MdiParent = Me
        F.Show()
        ynLoadCifs = True
    End Sub
    Private Sub inicioLicenca()
        ' Opened through moduloSelect case 4, which has no entry limit.
        Dim F As New mLicenca
        F.MdiParent = Me
        F.Show()
        ynLoadLicenca = True
    End Sub
    Private Sub mudarPSW()
        ' Opened through moduloSelect case 5; its flag is ynLoadAteraPSW.
        Dim F As New cxAlterarPSW
        F.MdiParent = Me
        F.Show()
        ynLoadAteraPSW = True
    End Sub
    Private Sub inicioAbr()
        Dim F As New mAbr
        F.MdiParent = Me
        F.Show()
        ynLoadAbr = True
    End Sub
    Private Sub inicioExp()
        Dim F As New mExp
        F.MdiParent = Me
        F.Show()
        ynLoadExp = True
    End Sub
    Private Sub inicioCon()
        Dim F As New mConcorrente
        F.MdiParent = Me
        F.Show()
        ynLoadCon = True
    End Sub
    Private Sub inicioCli()
        Dim F As New mClientes
        F.MdiParent = Me
        F.Show()
        ynLoadCli = True
    End Sub
    Public Sub inicioCol()
        ' Public, unlike the other module openers, so it can be called from outside this form
        ' without the limit check in moduloSelect.
        Dim F As New mColecoes
        F.MdiParent = Me
        F.Show()
        ynLoadCol = True
    End Sub

    Private Sub ComboBoxModulos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxModulos.SelectedIndexChanged
        ' Ignores index changes while ynFormMDILoad is False; the combo's item order must follow
        ' the moduloSelect case numbers.
        If Not ynFormMDILoad Then Exit Sub
        moduloSelect(ComboBoxModulos.SelectedIndex)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        iniCxAbout()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        iniCxAjudas()
    End Sub
    Public Sub iniCxAbout()
        ' ynLoadAbout keeps a single About window, and ynLoadAjudas does the same for help below.
        If ynLoadAbout Then Exit Sub

        Dim F As New cxAbout
        F.MdiParent = Me
        F.Show()
        ynLoadAbout = True
    End Sub

    Public Sub iniCxAjudas()
        If ynLoadAjudas Then Exit Sub

        Dim F As New cxAjudas
        F.MdiParent = Me
        F.Show()
        ynLoadAjudas = True
    End Sub

    Private Sub mMDIParent_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Minimizing hides the window; the notification icon click calls frmToFront to show and
        ' restore it.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
        End If
    End Sub

    Private Sub network_interface_Click(sender As Object, e As EventArgs) Handles network_interface.Click
        GetLocallIp()
    End Sub

    Private Sub infoHD_Click(sender As Object, e As EventArgs) Handles infoHD.Click
        Try
            ' Retorna o espaço total e o espaço livre de uma determinada unidade de disco.
            gsFindText = doBas.freeDisk(gsDiskInstalacao, 1)
            MsgBox(gsFindText, MsgBoxStyle.Information, My.Application.Info.Title)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, My.Application.Info.Title)
        End Try
    End Sub

    Private Sub yahooSearch_Click(sender As Object, e As EventArgs) Handles yahooSearch.Click
        ' The checked state is toggled here, and the matching character of modulo_Checked is
        ' overwritten in place with "1" or "0" by the Mid statement. The change affects only the
        ' next start, after FormClosing saves it; the handlers below do the same for positions 2
        ' to 9.
        yahooSearch.Checked = Not yahooSearch.Checked
        If yahooSearch.Checked Then
            Mid(modulo_Checked, 1, 1) = 1
        Else
            Mid(modulo_Checked, 1, 1) = 0
        End If
    End Sub

    Private Sub you_tube_Click(sender As Object, e As EventArgs) Handles you_tube.Click
        you_tube.Checked = Not you_tube.Checked
        If you_tube.Checked Then
            Mid(modulo_Checked, 2, 1) = 1
        Else
            Mid(modulo_Checked, 2, 1) = 0
        End If
    End Sub

    Private Sub wikipedia_Click(sender As Object, e As EventArgs) Handles wikipedia.Click
        wikipedia.Checked = Not wikipedia.Checked
        If wikipedia.Checked Then
            Mid(modulo_Checked, 3, 1) = 1
        Else
            Mid(modulo_Checked, 3, 1) = 0
        End If
    End Sub

    Private Sub modulo_Ilustrados_Click(sender As Object, e As EventArgs) Handles modulo_Ilustrados.Click
        modulo_Ilustrados.Checked = Not modulo_Ilustrados.Checked
        If modulo_Ilustrados.Checked Then
            Mid(modulo_Checked, 4, 1) = 1
        Else
            Mid(modulo_Checked, 4, 1) = 0
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        showQtdMemoriaRAM()
    End Sub

    Private Sub numSNCPU_Click(sender As Object, e As EventArgs) Handles numSNCPU.Click
        Try
            ' Same pattern as infoHD_Click: the result goes through gsFindText, and any exception
            ' text is shown.
            gsFindText = doBas.mySystemSerialNumber(1)
            MsgBox(gsFindText, MsgBoxStyle.Information, My.Application.Info.Title)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, My.Application.Info.Title)
        End Try
    End Sub
    Public Sub myMenuInicial()
        ' Guarded by ynLoadMenuInicial, so checking MenuJanela again while the menu is open does
        ' nothing.
        If ynLoadMenuInicial Then Exit Sub

        Dim F As New menuInicial
        F.MdiParent = Me
        F.Show()
        ynLoadMenuInicial = True
    End Sub

    Private Sub ClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modulo_Clientes.Click
        modulo_Clientes.Checked = Not modulo_Clientes.Checked
        If modulo_Clientes.Checked Then
            Mid(modulo_Checked, 5, 1) = 1
        Else
            Mid(modulo_Checked, 5, 1) = 0
        End If
    End Sub

    Private Sub ConcorrentesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modulo_Conc.Click
        modulo_Conc.Checked = Not modulo_Conc.Checked
        If modulo_Conc.Checked Then
            Mid(modulo_Checked, 6, 1) = 1
        Else
            Mid(modulo_Checked, 6, 1) = 0
        End If
    End Sub

    Private Sub AbreviaturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modulo_Abr.Click
        modulo_Abr.Checked = Not modulo_Abr.Checked
        If modulo_Abr.Checked Then
            Mid(modulo_Checked, 7, 1) = 1
        Else
            Mid(modulo_Checked, 7, 1) = 0
        End If
    End Sub

    Private Sub ExpressõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modulo_Exp.Click
        modulo_Exp.Checked = Not modulo_Exp.Checked
        If modulo_Exp.Checked Then
            Mid(modulo_Checked, 8, 1) = 1
        Else
            Mid(modulo_Checked, 8, 1) = 0
        End If
    End Sub

    Private Sub ColeçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modulo_Colec.Click
        modulo_Colec.Checked = Not modulo_Colec.Checked
        If modulo_Colec.Checked Then
            Mid(modulo_Checked, 9, 1) = 1
        Else
            Mid(modulo_Checked, 9, 1) = 0
        End If
    End Sub
    Private Sub imgFundo_Click(sender As Object, e As EventArgs) Handles imgFundo.Click
        ' Confirmation is asked only when a background exists; answering No keeps it.
        If BackgroundImage IsNot Nothing Then
            If msgBox_DelImagens() = vbNo Then
                Exit Sub
            End If
        End If

        inserirPic(pathApl & "BIL.jpg", PictureBox1)
        ' The background is taken from whatever image inserirPic leaves in PictureBox1.
        Me.BackgroundImage = PictureBox1.Image
    End Sub

    Private Sub NotifyIconMDI_Click(sender As Object, e As EventArgs) Handles NotifyIconMDI.Click
        frmToFront()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing raises FormClosing, which saves settings and ends the process.
        Me.Close()
    End Sub

End Class
