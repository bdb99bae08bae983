Namespace Global.caSharp

    ''' <summary>
    ''' Holds the bitmap being edited (_currentBitmap) and the file it came from (BitmapPath), and
    ''' changes its pixels: colour filters, gamma, brightness, contrast, grayscale, invert, and
    ''' rotations and flips. Every colour change replaces _currentBitmap by a new 32-bit ARGB
    ''' bitmap and leaves the one it was given untouched.
    ''' </summary>
    Public Class ImageHandler

        Public Enum ColorFilterTypes
            Red
            Green
            Blue
        End Enum

        ''' <summary>Path of the file the picture was read from.</summary>
        Public BitmapPath As String

        ''' <summary>The picture being edited; callers assign the canvas image to it.</summary>
        Public _currentBitmap As System.Drawing.Bitmap

        ' The picture as it was before the last change (the undo point RestorePrevious takes).
        Private _previousBitmap As System.Drawing.Bitmap

        Public ReadOnly Property CurrentBitmap As System.Drawing.Bitmap
            Get
                Return _currentBitmap
            End Get
        End Property

        ''' <summary>
        ''' Takes the undo point before a colour change: the picture now in _currentBitmap is kept
        ''' as the previous one. The change that follows works on a new bitmap, so the kept one stays
        ''' as it was.
        ''' </summary>
        Public Sub RestorePrevious()
            _previousBitmap = _currentBitmap
        End Sub

        Public Sub RotateFlip(ByVal rotateFlipType As System.Drawing.RotateFlipType)
            _currentBitmap.RotateFlip(rotateFlipType)
        End Sub

        ''' <summary>Keeps one colour channel and clears the other two.</summary>
        Public Sub SetColorFilter(ByVal colorFilterType As ColorFilterTypes)
            Dim keep() As Byte = Table(Function(v) v)
            Dim clear() As Byte = Table(Function(v) 0)
            Select Case colorFilterType
                Case ColorFilterTypes.Red
                    MapChannels(keep, clear, clear)
                Case ColorFilterTypes.Green
                    MapChannels(clear, keep, clear)
                Case Else
                    MapChannels(clear, clear, keep)
            End Select
        End Sub

        ''' <summary>
        ''' Gamma per channel: 1 leaves a channel as it is, above 1 lightens, below 1 darkens.
        ''' </summary>
        Public Sub SetGamma(ByVal red As Double, ByVal green As Double, ByVal blue As Double)
            MapChannels(GammaTable(red), GammaTable(green), GammaTable(blue))
        End Sub

        ''' <summary>Adds brightness (-255 to 255) to every channel.</summary>
        Public Sub SetBrightness(ByVal brightness As Integer)
            Dim t() As Byte = Table(Function(v) v + brightness)
            MapChannels(t, t, t)
        End Sub

        ''' <summary>Contrast from -100 (flat grey) through 0 (unchanged) to 100 (strongest).</summary>
        Public Sub SetContrast(ByVal contrast As Double)
            Dim factor As Double = ((100.0R + contrast) / 100.0R) ^ 2
            Dim t() As Byte = Table(Function(v) ((v / 255.0R - 0.5R) * factor + 0.5R) * 255.0R)
            MapChannels(t, t, t)
        End Sub

        Public Sub SetInvert()
            Dim t() As Byte = Table(Function(v) 255 - v)
            MapChannels(t, t, t)
        End Sub

        ''' <summary>Each pixel becomes its luminance (0.299 R + 0.587 G + 0.114 B).</summary>
        Public Sub SetGrayscale()
            Transform(Sub(px As Byte())
                          For i As Integer = 0 To px.Length - 4 Step 4
                              Dim y As Byte = CByte(Math.Round(0.114R * px(i) + 0.587R * px(i + 1) + 0.299R * px(i + 2)))
                              px(i) = y
                              px(i + 1) = y
                              px(i + 2) = y
                          Next
                      End Sub)
        End Sub

        Private Shared Function GammaTable(ByVal gamma As Double) As Byte()
            Return Table(Function(v) 255.0R * (v / 255.0R) ^ (1.0R / gamma))
        End Function

        ' A lookup table of the 256 channel values, each result rounded and kept within 0..255.
        Private Shared Function Table(ByVal f As Func(Of Integer, Double)) As Byte()
            Dim t(255) As Byte
            For v As Integer = 0 To 255
                t(v) = CByte(Math.Max(0.0R, Math.Min(255.0R, Math.Round(f(v)))))
            Next
            Return t
        End Function

        Private Sub MapChannels(ByVal red() As Byte, ByVal green() As Byte, ByVal blue() As Byte)
            Transform(Sub(px As Byte())
                          For i As Integer = 0 To px.Length - 4 Step 4
                              px(i) = blue(px(i))
                              px(i + 1) = green(px(i + 1))
                              px(i + 2) = red(px(i + 2))
                          Next
                      End Sub)
        End Sub

        ' Copies _currentBitmap into a new 32-bit ARGB bitmap (any pixel format, indexed ones
        ' included), lets change() rewrite its pixel bytes (blue, green, red, alpha per pixel) and
        ' makes the copy the current bitmap.
        Private Sub Transform(ByVal change As Action(Of Byte()))
            Dim src As System.Drawing.Bitmap = _currentBitmap
            Dim bmp As New System.Drawing.Bitmap(src.Width, src.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                g.DrawImage(src, New System.Drawing.Rectangle(0, 0, src.Width, src.Height))
            End Using
            Dim rect As New System.Drawing.Rectangle(0, 0, bmp.Width, bmp.Height)
            Dim data As System.Drawing.Imaging.BitmapData = bmp.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadWrite,
                                                                         System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Try
                Dim px(data.Stride * data.Height - 1) As Byte
                System.Runtime.InteropServices.Marshal.Copy(data.Scan0, px, 0, px.Length)
                change(px)
                System.Runtime.InteropServices.Marshal.Copy(px, 0, data.Scan0, px.Length)
            Finally
                bmp.UnlockBits(data)
            End Try
            _currentBitmap = bmp
        End Sub

    End Class

End Namespace
