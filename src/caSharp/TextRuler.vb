Namespace Global.caSharp

    ''' <summary>
    ''' Ruler in millimetres with the first-line, hanging and right indent markers. Dragging a
    ''' marker sets LeftIndent, LeftHangingIndent or RightIndent and then raises its event; the
    ''' box under the hanging marker moves both left indents.
    ''' </summary>
    Public Class TextRuler
        Inherits System.Windows.Forms.Control

        ''' <summary>
        ''' Raised only from mouse drags, after the property has been set, so the argument is the
        ''' stored value in millimetres; setting the properties in code raises none of these events.
        ''' </summary>
        Public Event LeftIndentChanging(ByVal NewValue As Integer)
        Public Event LeftHangingIndentChanging(ByVal NewValue As Integer)
        Public Event RightIndentChanging(ByVal NewValue As Integer)
        Public Event BothLeftIndentsChanged(ByVal LeftIndent As Integer, ByVal HangIndent As Integer)

        ''' <summary>
        ''' Which marker the current drag holds; Both stands for the box drawn under the hanging
        ''' marker.
        ''' </summary>
        Private Enum Marker
            None
            FirstLine
            Hanging
            Both
            Right
        End Enum

        ''' <summary>
        ''' In pixels, this is the half-width of each triangle's base and its height; the box under
        ''' the hanging marker is MarkerSize * 2 wide and MarkerSize tall.
        ''' </summary>
        Private Const MarkerSize As Integer = 5
        Private dragging As Marker = Marker.None
        ''' <summary>
        ''' Pixel gap between the press point and the marker's tip, subtracted on every move so the
        ''' marker does not jump to the pointer.
        ''' </summary>
        Private dragOffset As Integer
        Private _dotsPerMillimeter As Single = 3.78F
        ''' <summary>
        ''' The three indents are whole millimetres; the setters keep them at 0 or above.
        ''' </summary>
        Private _leftIndent As Integer
        Private _leftHangingIndent As Integer
        Private _rightIndent As Integer
        Private _leftMargin As Integer
        Private _rightMargin As Integer
        ''' <summary>
        ''' Never Nothing, because SetTabPositionsInPixels replaces Nothing with an empty array, so
        ''' OnPaint can loop over it without a check.
        ''' </summary>
        Private tabPositions As Integer() = New Integer() {}

        Public Sub New()
            ' ResizeRedraw is needed because the scale's right end follows Width.
            SetStyle(System.Windows.Forms.ControlStyles.SupportsTransparentBackColor Or
                     System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer Or
                     System.Windows.Forms.ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Pixels per millimetre; values not above 0 are ignored.
        ''' </summary>
        Public Property DotsPerMillimeter As Single
            Get
                Return _dotsPerMillimeter
            End Get
            Set(value As Single)
                If value > 0 Then _dotsPerMillimeter = value
                ' Repaints even when a non-positive value was rejected.
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' First-line indent in millimetres from the scale's zero.
        ''' </summary>
        Public Property LeftIndent As Integer
            Get
                Return _leftIndent
            End Get
            Set(value As Integer)
                ' Only the lower bound is enforced here; the drag code caps indents against the
                ' scale's length and the right indent.
                _leftIndent = Math.Max(value, 0)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Indent of the following lines in millimetres from the scale's zero.
        ''' </summary>
        Public Property LeftHangingIndent As Integer
            Get
                Return _leftHangingIndent
            End Get
            Set(value As Integer)
                _leftHangingIndent = Math.Max(value, 0)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Right indent in millimetres from the right end of the scale.
        ''' </summary>
        Public Property RightIndent As Integer
            Get
                Return _rightIndent
            End Get
            Set(value As Integer)
                _rightIndent = Math.Max(value, 0)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Pixels left blank before the scale's zero.
        ''' </summary>
        Public Property LeftMargin As Integer
            Get
                Return _leftMargin
            End Get
            Set(value As Integer)
                ' Not clamped, so a negative margin moves the scale's zero left of the control's
                ' edge.
                _leftMargin = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Pixels left blank after the scale's right end.
        ''' </summary>
        Public Property RightMargin As Integer
            Get
                Return _rightMargin
            End Get
            Set(value As Integer)
                _rightMargin = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Tab stops in pixels from the scale's zero; Nothing clears them.
        ''' </summary>
        Public Sub SetTabPositionsInPixels(ByVal positions As Integer())
            tabPositions = If(positions, New Integer() {})
            Invalidate()
        End Sub

        Private Function ScaleLeft() As Integer
            Return _leftMargin
        End Function

        Private Function ScaleRight() As Integer
            ' Last pixel column less the right margin, never left of ScaleLeft, so the scale's
            ' width is never negative. Width 400 with RightMargin 10 gives 389.
            Return Math.Max(Width - _rightMargin - 1, ScaleLeft())
        End Function

        Private Function XOfLeft(ByVal mm As Integer) As Integer
            ' CInt rounds to the nearest pixel: 10 mm at 3.78 gives 37.8, so the result is
            ' ScaleLeft() + 38.
            Return ScaleLeft() + CInt(mm * _dotsPerMillimeter)
        End Function

        Private Function XOfRight(ByVal mm As Integer) As Integer
            ' Same conversion, but counted leftwards from the scale's right end.
            Return ScaleRight() - CInt(mm * _dotsPerMillimeter)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As System.Drawing.Graphics = e.Graphics
            ' top leaves MarkerSize + 1 pixels above the scale for the downward first-line
            ' triangle.
            Dim top As Integer = MarkerSize + 1
            ' Below the scale are the hanging triangle and then its box, each MarkerSize tall,
            ' plus 2 spare pixels. A height of 30 gives bottom 18; the floor of top + 4 keeps a
            ' short control's scale 4 pixels high.
            Dim bottom As Integer = Math.Max(Height - MarkerSize * 2 - 2, top + 4)
            g.FillRectangle(System.Drawing.Brushes.White, ScaleLeft(), top, ScaleRight() - ScaleLeft(), bottom - top)
            g.DrawRectangle(System.Drawing.Pens.Gray, ScaleLeft(), top, ScaleRight() - ScaleLeft(), bottom - top)
            ' A tick each millimetre, longer each 5, with the number each 10.
            Dim mm As Integer = 1
            ' Starts at 1, so no tick is drawn at zero, and ends at the first millimetre that
            ' reaches the right end.
            Do While XOfLeft(mm) < ScaleRight()
                Dim x As Integer = XOfLeft(mm)
                Dim mid As Integer = (top + bottom) \ 2
                If mm Mod 10 = 0 Then
                    ' The number is in centimetres: 20 mm shows "2", centred on the tick.
                    Dim s As String = (mm \ 10).ToString
                    Dim sz As System.Drawing.SizeF = g.MeasureString(s, Font)
                    g.DrawString(s, Font, System.Drawing.Brushes.Black, x - sz.Width / 2, mid - sz.Height / 2)
                ElseIf mm Mod 5 = 0 Then
                    g.DrawLine(System.Drawing.Pens.Black, x, mid - 3, x, mid + 3)
                Else
                    g.DrawLine(System.Drawing.Pens.Gray, x, mid - 1, x, mid + 1)
                End If
                mm += 1
            Loop
            For Each t As Integer In tabPositions
                ' Tab stops are pixel offsets and are not scaled by DotsPerMillimeter; each is
                ' drawn as an L at the bottom edge.
                Dim x As Integer = ScaleLeft() + t
                g.DrawLine(System.Drawing.Pens.Black, x, bottom - 4, x, bottom)
                g.DrawLine(System.Drawing.Pens.Black, x, bottom, x + 4, bottom)
            Next
            DrawMarker(g, XOfLeft(_leftIndent), top, True)
            DrawMarker(g, XOfLeft(_leftHangingIndent), bottom, False)
            ' The box sits just under the hanging triangle; HitTest uses the same rows for it.
            g.FillRectangle(System.Drawing.Brushes.LightGray, XOfLeft(_leftHangingIndent) - MarkerSize, bottom + MarkerSize, MarkerSize * 2, MarkerSize)
            g.DrawRectangle(System.Drawing.Pens.Black, XOfLeft(_leftHangingIndent) - MarkerSize, bottom + MarkerSize, MarkerSize * 2, MarkerSize)
            ' Drawn last, so it covers the hanging marker where the two meet.
            DrawMarker(g, XOfRight(_rightIndent), bottom, False)
        End Sub

        ''' <summary>
        ''' A triangle pointing down from the top edge of the scale, or up from its bottom edge.
        ''' </summary>
        Private Sub DrawMarker(ByVal g As System.Drawing.Graphics, ByVal x As Integer, ByVal y As Integer, ByVal down As Boolean)
            ' The tip is at y, and the base is MarkerSize above it for a downward triangle or
            ' below it for an upward one.
            Dim baseY As Integer = If(down, y - MarkerSize, y + MarkerSize)
            Dim pts As System.Drawing.Point() = {New System.Drawing.Point(x - MarkerSize, baseY), New System.Drawing.Point(x + MarkerSize, baseY), New System.Drawing.Point(x, y)}
            g.FillPolygon(System.Drawing.Brushes.LightGray, pts)
            g.DrawPolygon(System.Drawing.Pens.Black, pts)
        End Sub

        Private Function HitTest(ByVal p As System.Drawing.Point) As Marker
            Dim top As Integer = MarkerSize + 1
            Dim bottom As Integer = Math.Max(Height - MarkerSize * 2 - 2, top + 4)
            ' The box is checked first because its rows also satisfy the hanging test below, which
            ' would otherwise claim a press on the box.
            If p.Y >= bottom + MarkerSize AndAlso Math.Abs(p.X - XOfLeft(_leftHangingIndent)) <= MarkerSize Then Return Marker.Both
            If p.Y <= top AndAlso Math.Abs(p.X - XOfLeft(_leftIndent)) <= MarkerSize Then Return Marker.FirstLine
            If p.Y >= bottom Then
                ' Hanging is tested before Right, so where both are within MarkerSize of the
                ' press, the hanging marker wins.
                If Math.Abs(p.X - XOfLeft(_leftHangingIndent)) <= MarkerSize Then Return Marker.Hanging
                If Math.Abs(p.X - XOfRight(_rightIndent)) <= MarkerSize Then Return Marker.Right
            End If
            Return Marker.None
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseDown(e)
            ' Only the left button starts a drag; a left press that misses every marker sets
            ' dragging to None.
            If e.Button <> System.Windows.Forms.MouseButtons.Left Then Return
            dragging = HitTest(e.Location)
            Select Case dragging
                Case Marker.FirstLine
                    ' With the tip at x = 50 and a press at 53, the offset is 3; a later move to
                    ' 63 then places the tip at 60.
                    dragOffset = e.X - XOfLeft(_leftIndent)
                Case Marker.Hanging, Marker.Both
                    dragOffset = e.X - XOfLeft(_leftHangingIndent)
                Case Marker.Right
                    dragOffset = e.X - XOfRight(_rightIndent)
            End Select
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseMove(e)
            If dragging = Marker.None Then Return
            Dim x As Integer = e.X - dragOffset
            ' Nearest whole millimetre from the scale's zero, at least 0.
            Dim fromLeft As Integer = Math.Max(CInt(Math.Round((x - ScaleLeft()) / _dotsPerMillimeter)), 0)
            ' The scale's length in millimetres: 378 pixels at 3.78 gives 100.
            Dim width As Integer = CInt((ScaleRight() - ScaleLeft()) / _dotsPerMillimeter)
            Select Case dragging
                Case Marker.FirstLine, Marker.Hanging
                    ' With width 100 and RightIndent 20, a left indent is capped at 80. The
                    ' first-line and hanging indents are not checked against each other.
                    fromLeft = Math.Min(fromLeft, width - _rightIndent)
                    ' Only a change of a whole millimetre sets the value and raises the event.
                    If dragging = Marker.FirstLine AndAlso fromLeft <> _leftIndent Then
                        LeftIndent = fromLeft
                        RaiseEvent LeftIndentChanging(_leftIndent)
                    ElseIf dragging = Marker.Hanging AndAlso fromLeft <> _leftHangingIndent Then
                        LeftHangingIndent = fromLeft
                        RaiseEvent LeftHangingIndentChanging(_leftHangingIndent)
                    End If
                Case Marker.Both
                    ' Both markers move by the same step and keep their distance.
                    Dim delta As Integer = Math.Min(fromLeft, width - _rightIndent) - _leftHangingIndent
                    delta = Math.Max(delta, -Math.Min(_leftIndent, _leftHangingIndent))
                    delta = Math.Min(delta, width - _rightIndent - Math.Max(_leftIndent, _leftHangingIndent))
                    If delta <> 0 Then
                        ' Written straight to the field: the clamps above already keep it at 0 or
                        ' above, and the setter on the next line repaints for both.
                        _leftIndent += delta
                        LeftHangingIndent = _leftHangingIndent + delta
                        RaiseEvent BothLeftIndentsChanged(_leftIndent, _leftHangingIndent)
                    End If
                Case Marker.Right
                    ' Measured leftwards from the right end and capped so the right marker stops
                    ' at the larger left indent.
                    Dim fromRight As Integer = Math.Max(CInt(Math.Round((ScaleRight() - x) / _dotsPerMillimeter)), 0)
                    fromRight = Math.Min(fromRight, width - Math.Max(_leftIndent, _leftHangingIndent))
                    If fromRight <> _rightIndent Then
                        RightIndent = fromRight
                        RaiseEvent RightIndentChanging(_rightIndent)
                    End If
            End Select
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseUp(e)
            ' A release of any button ends the drag.
            dragging = Marker.None
        End Sub

    End Class

End Namespace
