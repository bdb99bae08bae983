' Shows one picture on Canvas1 in its own window and lets the user open, print, copy, save,
' recolor, rotate and flip it. A picture comes in through ampliarPic or the open dialog, and both
' put it in the shared gbmp and on the canvas with a 100-pixel margin. Every edit copies
' Canvas1.CanvasImage into imgHandler._currentBitmap, runs one ImageHandler method, then puts
' _currentBitmap back on the canvas, so each edit starts from the image the previous one left. The
' window's size and place are kept in My.Settings between sessions.
Imports System.IO

Public Class mPicEditor

    Private zoomFactor As Double = 1.0
    ''' <summary>
    ''' One handler per window; it keeps the loaded file's path and is handed the canvas image
    ''' before each edit.
    ''' </summary>
    Dim imgHandler As New ImageHandler

    Private Sub mPicEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While minimized, Size and Location describe the minimized window, so RestoreBounds is
        ' saved instead and the next Load reopens at the normal size and place.
        My.Settings.sizeAmpliar = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Size, Me.Size)
        My.Settings.locAmpliar = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds.Location, Me.Location)
        Try
            ' gbmp is shared by every editor window, so it is disposed only while it is the picture
            ' this window shows. The error is ignored so that closing still goes ahead.
            If gbmp Is Canvas1.CanvasImage Then gbmp.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mPicEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Canvas1.IsBilinearInterpolation = True
        ' Restores the values the closing handler saved, so the window reopens where it was left.
        Me.Size = My.Settings.sizeAmpliar
        Me.Location = My.Settings.locAmpliar
    End Sub

    ''' <summary>
    ''' Loads the file at path_Pics for display. The canvas is 200 pixels wider and taller than the
    ''' picture, and the picture sits at (100,100), so an 800x600 image gets a 1000x800 canvas with
    ''' a 100-pixel border on every side. If the file can't be read, the PicErro picture is shown
    ''' instead.
    ''' </summary>
    Public Sub ampliarPic(ByVal path_Pics As String)

        Cursor.Current = Cursors.WaitCursor
        Try
            gbmp = New Bitmap(path_Pics)
            ' Runs only after the Bitmap constructor succeeds, so a failed load leaves the
            ' handler's previous path in place.
            imgHandler.BitmapPath = path_Pics
            Canvas1.IsBilinearInterpolation = True
            Canvas1.CanvasSize = New Size(gbmp.Size.Width + 200, gbmp.Size.Height + 200)
            Canvas1.ImageLocation = New Point(100, 100)
            Canvas1.CanvasImage = gbmp
        Catch
            gbmp = PicErro.Image
            Canvas1.CanvasSize = New Size(gbmp.Size.Width + 200, gbmp.Size.Height + 200)
            Canvas1.ImageLocation = New Point(100, 100)
            Canvas1.CanvasImage = gbmp
            Canvas1.CanvasImage = gbmp
            ' gbmp no longer points at the error picture, so the closing handler's identity check
            ' fails and PicErro's image is not disposed.
            gbmp = Nothing
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub info_Img_Click(sender As Object, e As EventArgs) Handles info_Img.Click
        ' The info form gets the handler holding the picture as currently edited. Show is
        ' non-modal, so the editor stays usable while the info form is open.
        imgHandler._currentBitmap = Canvas1.CanvasImage
        Dim f As New cfgImageInfo(imgHandler)
        f.Show()

    End Sub

    Private Sub Print_Img_Click(sender As Object, e As EventArgs) Handles Print_Img.Click
        dlgPrintPic.Document = PrintImagens
        ' Printing runs only when the dialog returns OK. Any print error is shown in a message box
        ' instead of leaving the handler.
        If dlgPrintPic.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                PrintImagens.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End Try
        End If
    End Sub

    Private Sub PrintImagens_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintImagens.PrintPage
        ' Draws the image at the page's top-left corner and never sets HasMorePages, so each Print
        ' call yields a single page and nothing past the page edge carries over.
        e.Graphics.DrawImage(Canvas1.CanvasImage, 0, 0)
    End Sub

    Private Sub Abrir_Img_Click(sender As Object, e As EventArgs) Handles Abrir_Img.Click

        Dim diag_Img As OpenFileDialog = New OpenFileDialog()
        diag_Img.Filter = "JPEG |*.jpeg|CGI |*.gif|PNG |*.png|TIFF |*.tif|Bitmap |*.bmp|JPG |*.jpg|TIF |*.tif|PNG |*.png"
        If diag_Img.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Uses the same 100-pixel margin layout as ampliarPic. If loading fails, gbmp is
            ' cleared and the canvas keeps showing the earlier picture.
            Try
                gbmp = New Bitmap(diag_Img.FileName)
                imgHandler.BitmapPath = diag_Img.FileName
                Canvas1.CanvasSize = New Size(gbmp.Size.Width + 200, gbmp.Size.Height + 200)
                Canvas1.ImageLocation = New Point(100, 100)
                Canvas1.CanvasImage = gbmp
            Catch
                gbmp = Nothing
            End Try
        End If
    End Sub

    Private Sub SalvarComo_Click(sender As Object, e As EventArgs) Handles SalvarComo.Click
        ' Takes the canvas image so the saved file holds the edits, not the file as first opened.
        gbmp = Canvas1.CanvasImage
        Dim diag_png As New SaveFileDialog
        diag_png.Filter = "PNG Imagem|*.png|TIFF Image|*.tif"
        diag_png.Title = "Salva um Arquivo de Imagem"
        diag_png.FilterIndex = 1
        If diag_png.ShowDialog = Windows.Forms.DialogResult.OK Then
            If diag_png.FileName <> "" Then
                Dim CloseFS As FileStream = CType(diag_png.OpenFile, FileStream)
                ' FilterIndex is 1-based and follows the filter string, so 1 is PNG and 2 is TIFF.
                ' The chosen filter sets the format, whatever extension the user typed.
                Select Case diag_png.FilterIndex
                    Case 1
                        gbmp.Save(CType(CloseFS, FileStream), System.Drawing.Imaging.ImageFormat.Png)
                    Case 2
                        gbmp.Save(CType(CloseFS, FileStream), System.Drawing.Imaging.ImageFormat.Tiff)
                End Select
                ' Closing the stream releases the file handle, so the saved file is not left
                ' locked while the editor stays open.
                CloseFS.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Red filter. As in every color, gamma, brightness, contrast, grayscale and invert handler,
    ''' RestorePrevious is called after the handler receives the canvas image and before the new
    ''' adjustment. The wait cursor covers only the processing.
    ''' </summary>
    Private Sub filtroVermelho_Click(sender As Object, e As EventArgs) Handles filtroVermelho.Click
        Me.Cursor = Cursors.WaitCursor
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RestorePrevious()
        imgHandler.SetColorFilter(ImageHandler.ColorFilterTypes.Red)
        Canvas1.CanvasImage = imgHandler._currentBitmap
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub filtroVerde_Click(sender As Object, e As EventArgs) Handles filtroVerde.Click
        Me.Cursor = Cursors.WaitCursor
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RestorePrevious()
        imgHandler.SetColorFilter(ImageHandler.ColorFilterTypes.Green)
        Canvas1.CanvasImage = imgHandler._currentBitmap
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub filtroAzul_Click(sender As Object, e As EventArgs) Handles filtroAzul.Click
        Me.Cursor = Cursors.WaitCursor
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RestorePrevious()
        imgHandler.SetColorFilter(ImageHandler.ColorFilterTypes.Blue)
        Canvas1.CanvasImage = imgHandler._currentBitmap
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub gama_Img_Click(sender As Object, e As EventArgs) Handles gama_Img.Click
        Dim f As New cfgGammaForm
        ' The dialog opens with 1 for each channel. If it is cancelled, the handler and canvas are
        ' not touched.
        f.RedComponent = 1 : f.GreenComponent = 1 : f.BlueComponent = 1
        If (f.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Me.Cursor = Cursors.WaitCursor
            imgHandler._currentBitmap = Canvas1.CanvasImage
            imgHandler.RestorePrevious()
            imgHandler.SetGamma(f.RedComponent, f.GreenComponent, f.BlueComponent)
            Canvas1.CanvasImage = imgHandler._currentBitmap
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub brilho_Img_Click(sender As Object, e As EventArgs) Handles brilho_Img.Click
        Dim f As New cfgBrightnessForm
        ' Brightness opens at 0, and only OK applies the chosen value.
        f.BrightnessValue = 0
        If (f.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Me.Cursor = Cursors.WaitCursor
            imgHandler._currentBitmap = Canvas1.CanvasImage
            imgHandler.RestorePrevious()
            imgHandler.SetBrightness(f.BrightnessValue)
            Canvas1.CanvasImage = imgHandler._currentBitmap
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Contraste_Img_Click(sender As Object, e As EventArgs) Handles Contraste_Img.Click
        Dim f As New cfgContrastForm
        ' Contrast follows the same pattern, starting from 0.
        f.ContrastValue = 0
        If (f.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Me.Cursor = Cursors.WaitCursor
            imgHandler._currentBitmap = Canvas1.CanvasImage
            imgHandler.RestorePrevious()
            imgHandler.SetContrast(f.ContrastValue)
            Canvas1.CanvasImage = imgHandler._currentBitmap
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub EscalaZinza_Img_Click(sender As Object, e As EventArgs) Handles EscalaZinza_Img.Click
        Me.Cursor = Cursors.WaitCursor
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RestorePrevious()
        imgHandler.SetGrayscale()
        Canvas1.CanvasImage = imgHandler._currentBitmap
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub InverterCor_Img_Click(sender As Object, e As EventArgs) Handles InverterCor_Img.Click
        Me.Cursor = Cursors.WaitCursor
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RestorePrevious()
        imgHandler.SetInvert()
        Canvas1.CanvasImage = imgHandler._currentBitmap
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rotations and flips skip RestorePrevious and the wait cursor. They only load the canvas
    ''' image, call RotateFlip and store the result. A 90-degree turn swaps width and height: an
    ''' 800x600 picture becomes 600x800, and CanvasSize is not recomputed here.
    ''' </summary>
    Private Sub rodar_90_Click(sender As Object, e As EventArgs) Handles rodar_90.Click
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RotateFlip(Drawing.RotateFlipType.Rotate90FlipNone)
        Canvas1.CanvasImage = imgHandler._currentBitmap
    End Sub

    Private Sub rodar_180_Click(sender As Object, e As EventArgs) Handles rodar_180.Click
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RotateFlip(Drawing.RotateFlipType.Rotate180FlipNone)
        Canvas1.CanvasImage = imgHandler._currentBitmap
    End Sub

    Private Sub rodar_270_Click(sender As Object, e As EventArgs) Handles rodar_270.Click
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RotateFlip(Drawing.RotateFlipType.Rotate270FlipNone)
        Canvas1.CanvasImage = imgHandler._currentBitmap
    End Sub

    Private Sub copy_Img_Click(sender As Object, e As EventArgs) Handles copy_Img.Click
        ' With no picture loaded, the clipboard is left as it was.
        If Not (Canvas1.CanvasImage Is Nothing) Then
            My.Computer.Clipboard.SetImage(Canvas1.CanvasImage)
        End If
    End Sub

    Private Sub virarHorizontal_Click(sender As Object, e As EventArgs) Handles virarHorizontal.Click
        imgHandler._currentBitmap = Canvas1.CanvasImage
        imgHandler.RotateFlip(Drawing.RotateFlipType.RotateNoneFlipX)
        Canvas1.CanvasImage = imgHandler._currentBitmap
    End Sub

    Private Sub virarVertical_Click(sender As Object, e As EventArgs) Handles virarVertical.Click
        imgHandler._currentBitmap = Canvas1.CanvasImage
        ' Rotate180FlipX turns the picture 180 degrees and mirrors it left to right. Together
        ' these equal a top-to-bottom flip.
        imgHandler.RotateFlip(Drawing.RotateFlipType.Rotate180FlipX)
        Canvas1.CanvasImage = imgHandler._currentBitmap
    End Sub
End Class
