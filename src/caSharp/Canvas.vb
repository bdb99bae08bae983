Namespace Global.caSharp

    ''' <summary>
    ''' A scrolling surface that draws one image (CanvasImage) at ImageLocation on an area of
    ''' CanvasSize, both scaled by ZoomFactor, over CanvasBackColor. It is selectable, so the form
    ''' that holds it reports it as its ActiveControl.
    ''' </summary>
    Public Class Canvas
        Inherits System.Windows.Forms.Panel

        Private _canvasImage As System.Drawing.Image
        Private _canvasSize As System.Drawing.Size = New System.Drawing.Size(400, 600)
        Private _imageLocation As System.Drawing.Point
        Private _canvasBackColor As System.Drawing.Color = System.Drawing.Color.Transparent
        Private _isBilinearInterpolation As Boolean
        Private _zoomFactor As Single = 1.0!

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            TabStop = True
            AutoScroll = True
        End Sub

        ''' <summary>The image drawn; Nothing leaves only the background.</summary>
        Public Property CanvasImage As System.Drawing.Image
            Get
                Return _canvasImage
            End Get
            Set(value As System.Drawing.Image)
                ' Assigning the same object again still repaints: its pixels may have changed.
                _canvasImage = value
                UpdateScrollArea()
            End Set
        End Property

        ''' <summary>Size of the drawing area before zoom.</summary>
        Public Property CanvasSize As System.Drawing.Size
            Get
                Return _canvasSize
            End Get
            Set(value As System.Drawing.Size)
                _canvasSize = value
                UpdateScrollArea()
            End Set
        End Property

        ''' <summary>Top-left corner of the image on the canvas, before zoom.</summary>
        Public Property ImageLocation As System.Drawing.Point
            Get
                Return _imageLocation
            End Get
            Set(value As System.Drawing.Point)
                _imageLocation = value
                UpdateScrollArea()
            End Set
        End Property

        Public Property CanvasBackColor As System.Drawing.Color
            Get
                Return _canvasBackColor
            End Get
            Set(value As System.Drawing.Color)
                _canvasBackColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>True draws a scaled image with bilinear filtering, False with nearest neighbour.</summary>
        Public Property IsBilinearInterpolation As Boolean
            Get
                Return _isBilinearInterpolation
            End Get
            Set(value As Boolean)
                _isBilinearInterpolation = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Scale of the canvas and image; values of 0 or less count as 1.</summary>
        Public Property ZoomFactor As Single
            Get
                Return _zoomFactor
            End Get
            Set(value As Single)
                _zoomFactor = value
                UpdateScrollArea()
            End Set
        End Property

        Private ReadOnly Property Zoom As Single
            Get
                If _zoomFactor <= 0 Then Return 1.0!
                Return _zoomFactor
            End Get
        End Property

        ' The scroll area covers the canvas and the whole image, so a picture turned by 90 degrees
        ' on a canvas sized for the unturned one can still be scrolled into view.
        Private Sub UpdateScrollArea()
            Dim w As Integer = _canvasSize.Width
            Dim h As Integer = _canvasSize.Height
            If _canvasImage IsNot Nothing Then
                w = Math.Max(w, _imageLocation.X + _canvasImage.Width)
                h = Math.Max(h, _imageLocation.Y + _canvasImage.Height)
            End If
            AutoScrollMinSize = New System.Drawing.Size(CInt(w * Zoom), CInt(h * Zoom))
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnScroll(se As System.Windows.Forms.ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim z As Single = Zoom
            Dim origin As System.Drawing.Point = AutoScrollPosition
            Using brush As New System.Drawing.SolidBrush(_canvasBackColor)
                g.FillRectangle(brush, origin.X, origin.Y, _canvasSize.Width * z, _canvasSize.Height * z)
            End Using
            If _canvasImage Is Nothing Then Return
            If _isBilinearInterpolation Then
                g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bilinear
            Else
                g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.NearestNeighbor
            End If
            g.DrawImage(_canvasImage, origin.X + _imageLocation.X * z, origin.Y + _imageLocation.Y * z,
                        _canvasImage.Width * z, _canvasImage.Height * z)
        End Sub

    End Class

End Namespace
