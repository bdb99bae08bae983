' Paints the toolbar, saves and restores the window's position and size through My.Settings, and
' loads records into the form. Load restores the window, sets the combo defaults and calls
' iniLoadllus, which starts at tip 1 and calls getTip. getTip shows the tip's name and, unless
' yTitFromCBO is set, moves to the tip's first title and calls getTit. getTit gets the title text,
' the document RTF and the picture range from doIlu.strNomeTit, then shows the first picture and
' refreshes the labels. The shared flags stopCmd and yStopCBOs are raised while a title loads.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class mIllustrated
    Inherits System.Windows.Forms.Form

    Private WithEvents mnuInsert As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuInsertDateTime As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cmbDateTimeFormats As System.Windows.Forms.ToolStripComboBox
    Private WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents txtCustom As System.Windows.Forms.ToolStripTextBox
    Private WithEvents btnNew As System.Windows.Forms.ToolStripButton

    Private Sub ToolStrip_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles ToolStrip.Paint
        Dim g As Graphics
        g = e.Graphics
        Dim myRect As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        ' The brush fills the whole strip, light gray at the top fading to white at the bottom;
        ' Using disposes it after each paint.
        Using lgb As New LinearGradientBrush(myRect, Color.LightGray, Color.White, LinearGradientMode.Vertical)
            g.FillRectangle(lgb, myRect)
        End Using
    End Sub
    Private Sub mIllustrated_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        yStopCBOs = True
        ynLoadIlus = False
        ' While minimized, Location is the minimized position, so RestoreBounds supplies the
        ' normal-state placement that Load restores on the next opening.
        My.Settings.locIlus = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeIlus = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)

        ' chkChgs runs while the document is still loaded, before the RTF is cleared below.
        chkChgs()
        rtfDoc.Rtf = Nothing
        mMDIParent.txtModulo.Text = "Fecho Ilustrados"
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub
    'procedimentos de inicio
    Private Sub mIllustrated_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locIlus
        Me.Size = My.Settings.sizeIlus

        WordWrapTrue.Checked = True
        Call fontNameList(cboFontName)
        ' These indices need at least 1, 6 and 2 items in the three combos, or setting
        ' SelectedIndex throws ArgumentOutOfRangeException.
        cboFontName.SelectedIndex = 0
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1
        Me.iniLoadllus()
    End Sub
    'inicio loadllus
    Private Sub iniLoadllus()
        ' Tip 1 is set before getTip reads atualTip.
        udtIlu.atualTip = 1
        getTip()
        cboFirstListTips()
        cboFirstListTits()
        txtPath.Text = "Pasta: " & udtIlu.path
        rtfDoc.BackColor = My.Settings.rtfIlu_BackColor
    End Sub
    'de click e foco, reporta o que está selecionado na ferramenta
    Private Sub mIllustrated_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Ilustrados"
        mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub mIllustrated_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Ilustrados"
        mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub myModulo()
        mMDIParent.dataRec.Text = myDataRecIlu
        mMDIParent.txtModulo.Text = "Módulo Ilustrados"
        Call testes()
    End Sub
    ''' <summary>
    ''' One handler covers the tip name, the title name and the document, so an edit in any of them
    ''' sets ynTextChg; the Text assignments in getTip and getTit also raise it.
    ''' </summary>
    Private Sub rtfDoc_TextChanged(sender As Object, e As EventArgs) Handles TextTip.TextChanged, TextTit.TextChanged, rtfDoc.TextChanged
        ynTextChg = True
    End Sub

    Private Sub getTip()
        ' Returns without loading while a getTit call has stopCmd raised.
        If stopCmd Then Return
        TextTip.Text = doIlu.strNomeTip(udtIlu.hdlTip, udtIlu.atualTip, udtIlu.firstTit, udtIlu.lastTit, udtIlu.totalTitsInTip)
        getLabelsTip()

        ' When the title was picked from a combo, only the tip is refreshed here.
        If Not yTitFromCBO Then
            udtIlu.atualTit = udtIlu.firstTit
            Call getTit()
        End If
    End Sub
    Private Sub getTit()
        If stopCmd Then Return
        ' stopCmd is raised before loading so that text-change cascades cannot start a nested
        ' load; it is also passed to strNomeTit.
        stopCmd = True
        yStopCBOs = True

        TextTit.Text = doIlu.strNomeTit(udtIlu.lenRtf,
                                                  udtIlu.hdlTit,
                                                  udtIlu.hdlRtf,
                                                  udtIlu.atualTit, udtIlu.nextTit,
                                                  udtIlu.backTit,
                                                  rtfDoc.Rtf,
                                                  myDataRecIlu,
                                                  udtIlu.numTitInTits,
                                                  udtIlu.FirstPic,
                                                  udtIlu.LastPic,
                                                  udtIlu.numPicsInTit,
                                                  stopCmd)
        ' Picture browsing always restarts at the title's first picture before getPic.
        udtIlu.atualPic = udtIlu.FirstPic
        recNumber.Text = udtIlu.atualTit
        Call getPic()
        Call getLabelsTit()
        putAllFlagsFalse()
        Call myModulo()
        yStopCBOs = False
    End Sub
    Private Sub getLabelsTip()
        numTip.Text = udtIlu.atualTip
        ' With 12 tips the label reads "de 12".
        totTips.Text = "de " & udtIlu.totTips
    End Sub
    Private Sub getLabelsTit()
        numTitInTits.Text = udtIlu.numTitInTits
        totTits.Text = "de " & udtIlu.totalTitsInTip
    End Sub
    Private Sub getLabelsPic()
        eTotalPics.Text = "de " & udtIlu.numPicsInTit
        numPic.Text = udtIlu.numPic
    End Sub
End Class
