' Manages the form's lifecycle. Loading restores the saved position and size, sets default editor
' selections and fills the first type and title lists. Closing saves the bounds back, runs change
' checks, clears the rich text boxes and tells the MDI parent the module closed. Clicks and focus
' re-announce the module name to the parent.
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    Private WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem

#Region "ToolStrip"

    Private Sub ToolStrip_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip.Paint
        Dim g As Graphics = e.Graphics
        Dim r As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        ' Paints a vertical light-gray-to-white gradient over the whole strip; Using disposes the
        ' brush after each paint.
        Using b As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.LightGray, Color.White, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(b, r)
        End Using
    End Sub
#End Region

#Region "Form Load"

    Private Sub mConcorrente_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When minimized, RestoreBounds is stored so the next load restores the normal window
        ' rather than the minimized one.
        My.Settings.locCon = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeCon = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
        eModule.ynLoadCon = False
        yStopCBOs = True
        chkChgs()
        clearRtfs()
        mMDIParent.txtModulo.Text = "Fecho Concorrentes"
        ' Set before the parent's dataRegistroModulo call that follows.
        eModule.formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mConcorrente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.locCon
        Me.Size = My.Settings.sizeCon
        WordWrapTrue.Checked = True
        eModule.fontNameList(cboFontName)
        ' These fixed indexes need at least one font, six sizes and two cboSch items, or an
        ' exception is thrown.
        cboFontName.SelectedIndex = 0
        cboFontSize.SelectedIndex = 5
        cboSch.SelectedIndex = 1
        iniLoadDoc()
    End Sub

    Private Sub iniLoadDoc()
        ' Type 1 is set before getTip and the list fills run.
        eModule.udtCon.atualTip = 1
        getTip()
        cboFirstListTips()
        cboFirstListTits()
        txtPath.Text = "Pasta: " & eModule.udtCon.path
        rtfDoc.BackColor = My.Settings.rtfCon_BackColor
    End Sub

    Private Sub mConcorrente_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Concorrentes"
        mMDIParent.dataRegistroModulo()
    End Sub
    Private Sub mConcorrente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        mMDIParent.txtModulo.Text = "Módulo Concorrentes"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub myModulo()
        mMDIParent.dataRec.Text = eModule.myDataRecCon
        mMDIParent.txtModulo.Text = "Módulo Concorrentes"
        eModule.testes()
    End Sub
#End Region

End Class
