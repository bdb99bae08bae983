Namespace Global.caSharp

    ''' <summary>
    ''' Prints rich text page after page through one lasting PrintDocument, so that page setup,
    ''' preview and printing all share its settings. Each run keeps its font and colour; lines wrap
    ''' at word ends within the page's margins.
    ''' </summary>
    Public Class RichTextBoxPrint

        Private WithEvents doc As New System.Drawing.Printing.PrintDocument
        Private ReadOnly box As New ExtendedRichTextBox

        ''' <summary>
        ''' Text being printed, the run of each character and the next character to print.
        ''' </summary>
        Private text As String = ""
        Private runs As New List(Of ExtendedRichTextBox.FontRun)
        Private runOf As Integer() = New Integer() {}
        Private nextChar As Integer = 0

        Private Structure Piece
            Public Text As String
            Public Run As Integer
            Public X As Single
        End Structure

        Public Property Rtf As String
            Get
                Return box.Rtf
            End Get
            Set(value As String)
                box.Rtf = value
            End Set
        End Property

        Public ReadOnly Property PrintDocument As System.Drawing.Printing.PrintDocument
            Get
                Return doc
            End Get
        End Property

        Private Sub doc_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles doc.BeginPrint
            text = box.Text
            runs = box.TextRuns(0, text.Length)
            runOf = New Integer(text.Length - 1) {}
            For r As Integer = 0 To runs.Count - 1
                For i As Integer = runs(r).Start To Math.Min(runs(r).Start + runs(r).Length, text.Length) - 1
                    runOf(i) = r
                Next
            Next
            nextChar = 0
        End Sub

        Private Sub doc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles doc.PrintPage
            Dim area As System.Drawing.Rectangle = e.MarginBounds
            Dim y As Single = area.Top
            Using fmt As System.Drawing.StringFormat = CType(System.Drawing.StringFormat.GenericTypographic.Clone, System.Drawing.StringFormat)
                fmt.FormatFlags = fmt.FormatFlags Or System.Drawing.StringFormatFlags.MeasureTrailingSpaces
                fmt.SetTabStops(0, New Single() {50})
                Do While nextChar < text.Length
                    Dim pieces As New List(Of Piece)
                    Dim lineHeight As Single = 0
                    Dim after As Integer = LayOutLine(e.Graphics, fmt, area.Width, nextChar, pieces, lineHeight)
                    ' A line that does not fit goes to the next page, unless it is the page's first.
                    If y + lineHeight > area.Bottom AndAlso y > area.Top Then Exit Do
                    For Each p As Piece In pieces
                        Dim r As ExtendedRichTextBox.FontRun = runs(p.Run)
                        Using b As New System.Drawing.SolidBrush(r.Color)
                            e.Graphics.DrawString(p.Text, r.Font, b, area.Left + p.X, y + lineHeight - r.Font.GetHeight(e.Graphics), fmt)
                        End Using
                    Next
                    y += lineHeight
                    nextChar = after
                Loop
            End Using
            e.HasMorePages = nextChar < text.Length
        End Sub

        ''' <summary>
        ''' Fills pieces with the line that starts at first, word by word, and returns where the next
        ''' line starts. A word longer than the line stays whole on a line of its own.
        ''' </summary>
        Private Function LayOutLine(ByVal g As System.Drawing.Graphics, ByVal fmt As System.Drawing.StringFormat, ByVal width As Single,
                                    ByVal first As Integer, ByVal pieces As List(Of Piece), ByRef lineHeight As Single) As Integer
            Dim x As Single = 0
            Dim i As Integer = first
            Do While i < text.Length AndAlso text(i) <> ChrW(10)
                Dim j As Integer = i
                Do While j < text.Length AndAlso text(j) <> " "c AndAlso text(j) <> ChrW(10)
                    j += 1
                Loop
                Do While j < text.Length AndAlso text(j) = " "c
                    j += 1
                Loop
                ' The word in pieces of one run each.
                Dim word As New List(Of Piece)
                Dim w As Single = 0
                Dim h As Single = 0
                Dim k As Integer = i
                Do While k < j
                    Dim m As Integer = k
                    Do While m < j AndAlso runOf(m) = runOf(k)
                        m += 1
                    Loop
                    Dim f As System.Drawing.Font = runs(runOf(k)).Font
                    Dim s As String = text.Substring(k, m - k)
                    word.Add(New Piece With {.Text = s, .Run = runOf(k), .X = x + w})
                    w += g.MeasureString(s, f, System.Drawing.PointF.Empty, fmt).Width
                    h = Math.Max(h, f.GetHeight(g))
                    k = m
                Loop
                If x + w > width AndAlso x > 0 Then Return i
                pieces.AddRange(word)
                lineHeight = Math.Max(lineHeight, h)
                x += w
                i = j
            Loop
            If lineHeight = 0 Then
                lineHeight = If(runs.Count > 0, runs(runOf(Math.Min(first, text.Length - 1))).Font.GetHeight(g), box.Font.GetHeight(g))
            End If
            ' The paragraph's end is passed over.
            Return If(i < text.Length, i + 1, i)
        End Function

    End Class

End Namespace
