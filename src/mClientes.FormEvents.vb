' Handles the client form's window events: it paints the toolstrip background, saves the window
' bounds to settings on close, and updates the main window's module label. Closing, clicking and
' focusing each set that label and then call mMDIParent.dataRegistroModulo, so the main window is
' notified each time.
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form

    Private Sub ToolStrip_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip.Paint
        Dim gr As Graphics
        gr = e.Graphics
        ' The rectangle spans the whole toolstrip, so the vertical gradient runs from LightGray at
        ' the top edge to White at the bottom.
        Dim rec As New Rectangle(0, 0, ToolStrip.Width, ToolStrip.Height)
        Using brush As New Drawing2D.LinearGradientBrush(rec, System.Drawing.Color.LightGray, System.Drawing.Color.White, Drawing2D.LinearGradientMode.Vertical)
            gr.FillRectangle(brush, rec)
        End Using
    End Sub

    Private Sub mClientes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A minimized window's Location and Size aren't its normal bounds, so RestoreBounds is
        ' saved instead, letting the form reopen at its last normal position.
        My.Settings.locCli = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        My.Settings.sizeCli = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)

        ' These flags are changed before chkChgs and clearRtfs run, so both calls see the new
        ' values.
        ynLoadCli = False
        yStopCBOs = True

        chkChgs()
        clearRtfs()
        mMDIParent.txtModulo.Text = "Fecho Clientes"
        ' This is set before dataRegistroModulo is called, so that call runs with formularioClose
        ' equal to "FechoModulo".
        formularioClose = "FechoModulo"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mClientes_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        mMDIParent.txtModulo.Text = "Módulo Clientes"
        mMDIParent.dataRegistroModulo()
    End Sub

    Private Sub mClientes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' This repeats the mouse-click handler, so the label and registration are the same however
        ' the form becomes active.
        mMDIParent.txtModulo.Text = "Módulo Clientes"
        mMDIParent.dataRegistroModulo()
    End Sub

    ''' <summary>
    ''' Unlike the event handlers, this sets the label without calling dataRegistroModulo. It copies
    ''' myDataRecCli into the main window's dataRec before testes runs.
    ''' </summary>
    Private Sub myModulo()
        mMDIParent.dataRec.Text = myDataRecCli
        mMDIParent.txtModulo.Text = "Módulo Clientes"
        testes()
    End Sub

End Class
