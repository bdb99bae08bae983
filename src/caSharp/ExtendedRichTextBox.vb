Namespace Global.caSharp

    ''' <summary>
    ''' RichTextBox with the character and paragraph formatting the editors use.
    ''' </summary>
    Public Class ExtendedRichTextBox
        Inherits System.Windows.Forms.RichTextBox

        Public Class CharStyle
            Public Bold As Boolean
            Public Italic As Boolean
            Public Underline As Boolean
            Public Strikeout As Boolean
            Public Link As Boolean
        End Class

        Public Class ParaListStyle
            ''' <summary>
            ''' Numbering kind: 0 none, 1 bullet, 2 and 7 numbered, 3 to 6 letters and Roman numbers.
            ''' </summary>
            Public Enum ListType
                None = 0
                Bullet = 1
                Numbered = 2
                LowerLetter = 3
                UpperLetter = 4
                LowerRoman = 5
                UpperRoman = 6
                Custom = 7
            End Enum

            ''' <summary>
            ''' Punctuation around the number: 0 "1)", &amp;H100 "(1)", &amp;H200 "1.", &amp;H300 "1",
            ''' &amp;H400 no number; RightAligned and TabNumber are flags added to it.
            ''' </summary>
            <System.Flags()>
            Public Enum ListStyle
                None = 0
                RightParenthesis = 0
                ParentheticalDecimal = &H100
                Period = &H200
                Simple = &H300
                NoNumber = &H400
                RightAligned = &H1
                TabNumber = &H2
            End Enum

            Public [Type] As ListType
            Public Style As ListStyle
            Public BulletCharCode As Short
            Public NumberingStart As Short
        End Class

        Public Class ParaLineSpacing
            Public Enum LineSpacingStyle
                [Single] = 0
                OneAndHalf = 1
                [Double] = 2
                AtLeast = 3
                Exact = 4
                Percentage = 5
                Space17 = 6
                FutureUse7 = 7
            End Enum

            Public SpacingStyle As LineSpacingStyle
            Public ExactSpacing As Integer
        End Class

        Public Enum OffsetType

            None = 0

            Indent = 1

            Center = 2

            Absolute = 3

            Right = 4

            Both = 5

            Superscript = 6
        End Enum

        Public Enum RichTextAlign

            Left = 1

            Right = 2

            Center = 3

            Justify = 4
        End Enum

        ''' <summary>
        ''' Underline kinds of the style menu: 7 dash-dot-dot, 8 wave.
        ''' </summary>
        Public Enum UnderlineStyle
            DashDotDot = 7
            Wave = 8
        End Enum

        ''' <summary>
        ''' Size of the embedded object at the selection.
        ''' </summary>
        Public Structure REOBJECT
            Public sizel As System.Drawing.Size
        End Structure

        ''' <summary>
        ''' Paragraph values that Mono's RichTextBox neither shows nor keeps: justification and the
        ''' indents. Keyed by paragraph number; the keys follow lines added or removed at the caret.
        ''' </summary>
        Private Class ParaFormat
            Public Justify As Boolean
            ''' <summary>
            ''' Left, hanging and right indents in pixels.
            ''' </summary>
            Public Indents As Integer() = New Integer(2) {}
        End Class

        ''' <summary>
        ''' A stretch of text in one font and one colour.
        ''' </summary>
        Friend Structure FontRun
            Public Start As Integer
            Public Length As Integer
            Public Font As System.Drawing.Font
            Public Color As System.Drawing.Color
        End Structure

        Private Const BulletChar As Char = ChrW(&H2022)
        Private Shared ReadOnly listPrefix As New System.Text.RegularExpressions.Regex("^(?:" & BulletChar & "|(\d+)[.)]?|\((\d+)\))\t")

        ''' <summary>
        ''' Above 0 while the control re-selects text itself; SelectionChanged is not raised then.
        ''' </summary>
        Private busy As Integer = 0
        Private paraFormats As New Dictionary(Of Integer, ParaFormat)
        Private paraCount As Integer = 1
        Private selLink As Boolean = False
        Private selUnderlineStyle As UnderlineStyle = UnderlineStyle.DashDotDot

        ''' <summary>
        ''' Nothing is taken as an empty document.
        ''' </summary>
        Public Shadows Property Rtf As String
            Get
                Return WithAlignment(WithUnicode(MyBase.Rtf))
            End Get
            Set(value As String)
                paraFormats.Clear()
                If value Is Nothing Then
                    MyBase.Clear()
                Else
                    MyBase.Rtf = value
                    ' Mono's reader makes the closing \par an extra empty line; RichEdit does not.
                    If MyBase.TextLength > 0 AndAlso MyBase.Text.EndsWith(ChrW(10)) Then
                        busy += 1
                        MyBase.Select(MyBase.TextLength - 1, 1)
                        MyBase.SelectedText = ""
                        MyBase.Select(0, 0)
                        busy -= 1
                    End If
                    ' Mono's reader takes \qj for centred: the justified paragraphs are set Justify again.
                    Dim t As String = MyBase.Text
                    Internally(Sub()
                                   Dim p As Integer = 0, justified As Boolean = False
                                   For Each m As System.Text.RegularExpressions.Match In paragraphCode.Matches(value & "\par")
                                       If m.Value <> "\par" Then
                                           justified = (m.Value = "\qj")
                                       Else
                                           If justified Then MyBase.Select(p, 0) : SelectionAlignment = RichTextAlign.Justify
                                           p = t.IndexOf(ChrW(10), p) + 1
                                           If p = 0 Then Exit For
                                       End If
                                   Next
                               End Sub)
                End If
            End Set
        End Property

        Private Shared ReadOnly paragraphCode As New System.Text.RegularExpressions.Regex("(?<!\\)\\(pard|par|q[lcrj])(?![a-z])")

        ''' <summary>
        ''' Writes the document as RTF with the escapes mended (see WithUnicode) and no byte-order
        ''' mark before it; other kinds as the RichTextBox writes them.
        ''' </summary>
        Public Overloads Sub SaveFile(ByVal path As String, ByVal fileType As System.Windows.Forms.RichTextBoxStreamType)
            If fileType = System.Windows.Forms.RichTextBoxStreamType.RichText Then
                System.IO.File.WriteAllText(path, Rtf, New System.Text.UTF8Encoding(False))
            Else
                MyBase.SaveFile(path, fileType)
            End If
        End Sub

        Private Shared ReadOnly paragraphEnd As New System.Text.RegularExpressions.Regex("(?<!\\)\\par(?![a-z])")

        ''' <summary>
        ''' Mono's writer leaves out the alignment. When a paragraph is not left-aligned, each
        ''' paragraph gets its own \pard and its \qc, \qr or \qj back.
        ''' </summary>
        Private Function WithAlignment(ByVal rtf As String) As String
            If rtf Is Nothing Then Return Nothing
            Dim t As String = MyBase.Text
            Dim codes As New List(Of String)
            Internally(Sub()
                           Dim p As Integer = 0
                           Do
                               MyBase.Select(p, 0)
                               Select Case SelectionAlignment
                                   Case RichTextAlign.Center
                                       codes.Add("\qc ")
                                   Case RichTextAlign.Right
                                       codes.Add("\qr ")
                                   Case RichTextAlign.Justify
                                       codes.Add("\qj ")
                                   Case Else
                                       codes.Add("")
                               End Select
                               p = t.IndexOf(ChrW(10), p) + 1
                           Loop While p > 0
                       End Sub)
            Dim start As Integer = rtf.IndexOf("\pard")
            If codes.All(Function(c) c = "") OrElse start < 0 Then Return rtf
            Dim k As Integer = 0
            Dim body As String = paragraphEnd.Replace(rtf.Substring(start + 5),
                                                      Function(m)
                                                          k += 1
                                                          Return If(k < codes.Count, "\par\pard " & codes(k), m.Value)
                                                      End Function)
            Return rtf.Substring(0, start + 5) & codes(0) & body
        End Function

        Private Shared ReadOnly wideEscape As New System.Text.RegularExpressions.Regex("\\'([1-7][0-9A-F]{3})")

        ''' <summary>
        ''' Mono's writer puts characters above 255 as \'hhhh, which its own reader and RichEdit read
        ''' as one byte and digits. They are written as \uN? instead. A four-digit code starting with 1
        ''' to 7 cannot be a two-digit escape (those start with 8 to F), so U+1000 to U+7FFF are mended:
        ''' bullets, dashes, typographic quotes, the euro sign.
        ''' </summary>
        Private Shared Function WithUnicode(ByVal rtf As String) As String
            If rtf Is Nothing Then Return Nothing
            Return wideEscape.Replace(rtf, Function(m) "\u" & Convert.ToInt32(m.Groups(1).Value, 16) & "?")
        End Function

        ''' <summary>
        ''' Nothing removes the selected text.
        ''' </summary>
        Public Shadows Property SelectedRtf As String
            Get
                Return WithUnicode(MyBase.SelectedRtf)
            End Get
            Set(value As String)
                If value Is Nothing Then
                    MyBase.SelectedText = ""
                Else
                    MyBase.SelectedRtf = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            If busy > 0 Then Return
            MyBase.OnSelectionChanged(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If paraFormats.Count > 0 Then
                Dim n As Integer = CountParas()
                If n <> paraCount Then ShiftParas(n - paraCount)
                paraCount = n
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Private Function CountParas() As Integer
            Return MyBase.Text.Split(ChrW(10)).Length
        End Function

        Private Function ParaIndexOf(ByVal pos As Integer) As Integer
            Dim t As String = MyBase.Text
            Dim n As Integer = 0
            For i As Integer = 0 To Math.Min(pos, t.Length) - 1
                If t(i) = ChrW(10) Then n += 1
            Next
            Return n
        End Function

        ''' <summary>
        ''' Moves the stored paragraph values after delta lines were added (or removed, delta &lt; 0)
        ''' at the caret.
        ''' </summary>
        Private Sub ShiftParas(ByVal delta As Integer)
            Dim p As Integer = ParaIndexOf(SelectionStart)
            Dim moved As New Dictionary(Of Integer, ParaFormat)
            For Each kv As KeyValuePair(Of Integer, ParaFormat) In paraFormats
                If delta > 0 Then
                    moved(If(kv.Key > p - delta, kv.Key + delta, kv.Key)) = kv.Value
                ElseIf kv.Key <= p Then
                    moved(kv.Key) = kv.Value
                ElseIf kv.Key > p - delta Then
                    moved(kv.Key + delta) = kv.Value
                End If
            Next
            paraFormats = moved
        End Sub

        ''' <summary>
        ''' Start positions of the paragraphs the selection touches.
        ''' </summary>
        Private Function SelectedParaStarts() As List(Of Integer)
            Dim t As String = MyBase.Text
            Dim s As Integer = Math.Min(SelectionStart, t.Length)
            Dim e As Integer = Math.Min(s + Math.Max(SelectionLength - 1, 0), t.Length)
            Dim starts As New List(Of Integer)
            starts.Add(If(s = 0, 0, t.LastIndexOf(ChrW(10), s - 1) + 1))
            For i As Integer = s To e - 1
                If t(i) = ChrW(10) Then starts.Add(i + 1)
            Next
            Return starts
        End Function

        ''' <summary>
        ''' Stored values of the caret's paragraph, or Nothing.
        ''' </summary>
        Private Function CaretPara() As ParaFormat
            Dim pf As ParaFormat = Nothing
            If paraFormats.Count > 0 Then paraFormats.TryGetValue(ParaIndexOf(SelectionStart), pf)
            Return pf
        End Function

        ''' <summary>
        ''' Runs the setter on the stored values of every selected paragraph.
        ''' </summary>
        Private Sub SetParas(ByVal setter As Action(Of ParaFormat))
            If paraFormats.Count = 0 Then paraCount = CountParas()
            Dim first As Integer = ParaIndexOf(SelectionStart)
            For i As Integer = 0 To SelectedParaStarts().Count - 1
                Dim pf As ParaFormat = Nothing
                If Not paraFormats.TryGetValue(first + i, pf) Then
                    pf = New ParaFormat
                    paraFormats(first + i) = pf
                End If
                setter(pf)
            Next
        End Sub

        ''' <summary>
        ''' Selects text for the control's own work and puts the user's selection back afterwards,
        ''' without raising SelectionChanged.
        ''' </summary>
        Private Sub Internally(ByVal work As Action)
            Dim s As Integer = SelectionStart
            Dim l As Integer = SelectionLength
            busy += 1
            Try
                work()
            Finally
                MyBase.Select(s, l)
                busy -= 1
            End Try
        End Sub

        ''' <summary>
        ''' The selection as runs of one font each.
        ''' </summary>
        Private Function FontRuns() As List(Of FontRun)
            Return TextRuns(SelectionStart, SelectionLength)
        End Function

        ''' <summary>
        ''' The text from start as runs of one font and colour each. SelectionFont of a shown box
        ''' cannot be trusted over mixed text under Mono and re-selecting it is slow, so the range is
        ''' copied as RTF into a box without a window and read there character by character.
        ''' </summary>
        Friend Function TextRuns(ByVal start As Integer, ByVal length As Integer) As List(Of FontRun)
            Dim runs As New List(Of FontRun)
            Dim part As String = Nothing
            Dim caretFont As System.Drawing.Font = Nothing
            Dim caretColor As System.Drawing.Color
            Internally(Sub()
                           MyBase.Select(start, length)
                           If length > 0 Then
                               part = WithUnicode(MyBase.SelectedRtf)
                           Else
                               caretFont = MyBase.SelectionFont
                               caretColor = MyBase.SelectionColor
                           End If
                       End Sub)
            If part Is Nothing Then
                runs.Add(New FontRun With {.Start = start, .Length = 0, .Font = If(caretFont, Me.Font), .Color = If(caretColor.IsEmpty, Me.ForeColor, caretColor)})
                Return runs
            End If
            Using copy As New System.Windows.Forms.RichTextBox
                copy.Rtf = part
                For i As Integer = 0 To Math.Min(length, copy.TextLength) - 1
                    copy.Select(i, 1)
                    Dim f As System.Drawing.Font = copy.SelectionFont
                    Dim c As System.Drawing.Color = copy.SelectionColor
                    If f Is Nothing OrElse c.IsEmpty Then
                        ' An empty tag beside the character: the caret after it reads its own.
                        copy.Select(i + 1, 0)
                        f = If(f, If(copy.SelectionFont, Me.Font))
                        If c.IsEmpty Then c = copy.SelectionColor
                        If c.IsEmpty Then c = Me.ForeColor
                    End If
                    If runs.Count > 0 AndAlso runs(runs.Count - 1).Font.Equals(f) AndAlso runs(runs.Count - 1).Color.ToArgb = c.ToArgb Then
                        Dim r As FontRun = runs(runs.Count - 1)
                        r.Length += 1
                        runs(runs.Count - 1) = r
                    Else
                        runs.Add(New FontRun With {.Start = start + i, .Length = 1, .Font = f, .Color = c})
                    End If
                Next
            End Using
            If runs.Count = 0 Then runs.Add(New FontRun With {.Start = start, .Length = length, .Font = Me.Font, .Color = Me.ForeColor})
            Return runs
        End Function

        ''' <summary>
        ''' Gives each run of the selection the font that change makes of its own.
        ''' </summary>
        Private Sub ChangeFonts(ByVal change As Func(Of System.Drawing.Font, System.Drawing.Font))
            Dim runs As List(Of FontRun) = FontRuns()
            Internally(Sub()
                           For Each r As FontRun In runs
                               MyBase.Select(r.Start, r.Length)
                               MyBase.SelectionFont = change(r.Font)
                           Next
                       End Sub)
        End Sub

        ''' <summary>
        ''' A flag reads True only when every character of the selection has it.
        ''' </summary>
        Public Property SelectionCharStyle As CharStyle
            Get
                Dim runs As List(Of FontRun) = FontRuns()
                Dim cs As New CharStyle
                cs.Bold = runs.All(Function(r) r.Font.Bold)
                cs.Italic = runs.All(Function(r) r.Font.Italic)
                cs.Underline = runs.All(Function(r) r.Font.Underline)
                cs.Strikeout = runs.All(Function(r) r.Font.Strikeout)
                cs.Link = selLink
                Return cs
            End Get
            Set(value As CharStyle)
                ' The designers' initial value formats nothing.
                If value Is Nothing OrElse Not IsHandleCreated Then Return
                selLink = value.Link
                Dim cur As CharStyle = SelectionCharStyle
                Dim addS As System.Drawing.FontStyle = 0
                Dim remS As System.Drawing.FontStyle = 0
                For Each flag As Tuple(Of Boolean, Boolean, System.Drawing.FontStyle) In {
                        Tuple.Create(value.Bold, cur.Bold, System.Drawing.FontStyle.Bold),
                        Tuple.Create(value.Italic, cur.Italic, System.Drawing.FontStyle.Italic),
                        Tuple.Create(value.Underline, cur.Underline, System.Drawing.FontStyle.Underline),
                        Tuple.Create(value.Strikeout, cur.Strikeout, System.Drawing.FontStyle.Strikeout)}
                    If flag.Item1 AndAlso Not flag.Item2 Then addS = addS Or flag.Item3
                    If flag.Item2 AndAlso Not flag.Item1 Then remS = remS Or flag.Item3
                Next
                If addS = 0 AndAlso remS = 0 Then Return
                ChangeFonts(Function(f) New System.Drawing.Font(f, (f.Style Or addS) And Not remS))
            End Set
        End Property

        ''' <summary>
        ''' Never Nothing: over mixed fonts it gives the first character's font. Setting it changes
        ''' name and size and keeps each run's style; sizes not in points (the designers') are ignored.
        ''' </summary>
        Public Property SelectionFont2 As System.Drawing.Font
            Get
                Dim f As System.Drawing.Font = MyBase.SelectionFont
                If f IsNot Nothing Then Return f
                Dim s As Integer = SelectionStart
                Internally(Sub()
                               MyBase.Select(s, 1)
                               f = MyBase.SelectionFont
                           End Sub)
                Return If(f, Me.Font)
            End Get
            Set(value As System.Drawing.Font)
                If value Is Nothing OrElse value.Unit <> System.Drawing.GraphicsUnit.Point OrElse Not IsHandleCreated Then Return
                ChangeFonts(Function(f) New System.Drawing.Font(value.Name, value.Size, f.Style))
            End Set
        End Property

        Public Property SelectionColor2 As System.Drawing.Color
            Get
                Return MyBase.SelectionColor
            End Get
            Set(value As System.Drawing.Color)
                MyBase.SelectionColor = value
            End Set
        End Property

        ''' <summary>
        ''' Highlight colour; Mono keeps it without painting it.
        ''' </summary>
        Public Property SelectionBackColor2 As System.Drawing.Color
            Get
                Return MyBase.SelectionBackColor
            End Get
            Set(value As System.Drawing.Color)
                MyBase.SelectionBackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Underlines the selection; the kind is kept, as the RichTextBox draws only a plain line.
        ''' </summary>
        Public Property SelectionUnderlineStyle As UnderlineStyle
            Get
                Return selUnderlineStyle
            End Get
            Set(value As UnderlineStyle)
                selUnderlineStyle = value
                If Not IsHandleCreated Then Return
                ChangeFonts(Function(f) New System.Drawing.Font(f, f.Style Or System.Drawing.FontStyle.Underline))
            End Set
        End Property

        ''' <summary>
        ''' Left, centre and right are the RichTextBox's; justified paragraphs show left-aligned and
        ''' read back as Justify.
        ''' </summary>
        Public Shadows Property SelectionAlignment As RichTextAlign
            Get
                Select Case MyBase.SelectionAlignment
                    Case System.Windows.Forms.HorizontalAlignment.Center
                        Return RichTextAlign.Center
                    Case System.Windows.Forms.HorizontalAlignment.Right
                        Return RichTextAlign.Right
                End Select
                Dim pf As ParaFormat = CaretPara()
                If pf IsNot Nothing AndAlso pf.Justify Then Return RichTextAlign.Justify
                Return RichTextAlign.Left
            End Get
            Set(value As RichTextAlign)
                Select Case value
                    Case RichTextAlign.Center
                        MyBase.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
                    Case RichTextAlign.Right
                        MyBase.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Right
                    Case Else
                        MyBase.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
                End Select
                If value = RichTextAlign.Justify OrElse paraFormats.Count > 0 Then
                    SetParas(Sub(pf) pf.Justify = (value = RichTextAlign.Justify))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Indents in pixels. They are given to the RichTextBox and kept per paragraph, so reading
        ''' them back gives what was set even where the RichTextBox does not apply them.
        ''' </summary>
        Public Shadows Property SelectionIndent As Integer
            Get
                Return StoredIndent(0, MyBase.SelectionIndent)
            End Get
            Set(value As Integer)
                MyBase.SelectionIndent = value
                SetParas(Sub(pf) pf.Indents(0) = value)
            End Set
        End Property

        Public Shadows Property SelectionHangingIndent As Integer
            Get
                Return StoredIndent(1, MyBase.SelectionHangingIndent)
            End Get
            Set(value As Integer)
                MyBase.SelectionHangingIndent = value
                SetParas(Sub(pf) pf.Indents(1) = value)
            End Set
        End Property

        Public Shadows Property SelectionRightIndent As Integer
            Get
                Return StoredIndent(2, MyBase.SelectionRightIndent)
            End Get
            Set(value As Integer)
                MyBase.SelectionRightIndent = value
                SetParas(Sub(pf) pf.Indents(2) = value)
            End Set
        End Property

        ''' <summary>
        ''' The caret paragraph's stored indent (0 left, 1 hanging, 2 right), else the RichTextBox's.
        ''' </summary>
        Private Function StoredIndent(ByVal kind As Integer, ByVal fromBox As Integer) As Integer
            Dim pf As ParaFormat = CaretPara()
            Return If(pf Is Nothing, fromBox, pf.Indents(kind))
        End Function

        ''' <summary>
        ''' Lists are written into the text: each selected paragraph starts with a bullet or its
        ''' number ("1)", "(1)", "1." or "1" by Style) and a tab, and is read back from that mark.
        ''' </summary>
        Public Property SelectionListType As ParaListStyle
            Get
                Dim ls As New ParaListStyle
                Dim t As String = MyBase.Text
                Dim s As Integer = Math.Min(SelectionStart, t.Length)
                Dim p As Integer = If(s = 0, 0, t.LastIndexOf(ChrW(10), s - 1) + 1)
                Dim m As System.Text.RegularExpressions.Match = listPrefix.Match(t.Substring(p))
                If Not m.Success Then Return ls
                If m.Value(0) = BulletChar Then
                    ls.Type = ParaListStyle.ListType.Bullet
                    ls.Style = ParaListStyle.ListStyle.NoNumber
                    ls.BulletCharCode = CShort(AscW(BulletChar))
                    Return ls
                End If
                ls.Type = ParaListStyle.ListType.Numbered
                If m.Groups(2).Success Then
                    ls.Style = ParaListStyle.ListStyle.ParentheticalDecimal
                    ls.NumberingStart = CShort(Math.Min(CInt(m.Groups(2).Value), Short.MaxValue))
                Else
                    ls.NumberingStart = CShort(Math.Min(CInt(m.Groups(1).Value), Short.MaxValue))
                    Select Case m.Value(m.Groups(1).Length)
                        Case ")"c
                            ls.Style = ParaListStyle.ListStyle.RightParenthesis
                        Case "."c
                            ls.Style = ParaListStyle.ListStyle.Period
                        Case Else
                            ls.Style = ParaListStyle.ListStyle.Simple
                    End Select
                End If
                Return ls
            End Get
            Set(value As ParaListStyle)
                ' The designers' initial value writes nothing.
                If value Is Nothing OrElse Not IsHandleCreated Then Return
                Dim starts As List(Of Integer) = SelectedParaStarts()
                Dim t As String = MyBase.Text
                Dim number As Integer = Math.Max(CInt(value.NumberingStart), 1)
                Dim marks As New List(Of String)
                For i As Integer = 0 To starts.Count - 1
                    Select Case value.Type
                        Case ParaListStyle.ListType.None
                            marks.Add("")
                        Case ParaListStyle.ListType.Bullet
                            marks.Add(BulletChar & vbTab)
                        Case Else
                            Select Case value.Style And CType(&HF00, ParaListStyle.ListStyle)
                                Case ParaListStyle.ListStyle.RightParenthesis
                                    marks.Add((number + i) & ")" & vbTab)
                                Case ParaListStyle.ListStyle.ParentheticalDecimal
                                    marks.Add("(" & (number + i) & ")" & vbTab)
                                Case ParaListStyle.ListStyle.Simple
                                    marks.Add((number + i) & vbTab)
                                Case Else
                                    marks.Add((number + i) & "." & vbTab)
                            End Select
                    End Select
                Next
                Dim oldLens As New List(Of Integer)
                For Each p As Integer In starts
                    oldLens.Add(listPrefix.Match(t.Substring(p)).Length)
                Next
                Dim s As Integer = SelectionStart
                Dim e As Integer = s + SelectionLength
                busy += 1
                Try
                    ' From the last paragraph up, so the earlier positions stay valid.
                    For i As Integer = starts.Count - 1 To 0 Step -1
                        MyBase.Select(starts(i), oldLens(i))
                        MyBase.SelectedText = marks(i)
                        e += marks(i).Length - oldLens(i)
                    Next
                Finally
                    ' The selection keeps its text, starting after the first paragraph's mark.
                    s = Math.Max(s + marks(0).Length - oldLens(0), starts(0) + marks(0).Length)
                    MyBase.Select(s, Math.Max(e - s, 0))
                    busy -= 1
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Line spacing, space before and after and the offset kind are kept as set (PARAFORMAT2
        ''' values on Windows; Mono's RichTextBox has none of them).
        ''' </summary>
        Public Property SelectionLineSpacing As New ParaLineSpacing

        Public Property SelectionOffsetType As OffsetType

        Public Property SelectionSpaceBefore As Integer

        Public Property SelectionSpaceAfter As Integer

        ''' <summary>
        ''' The embedded object at the selection. Mono's RichTextBox holds no objects, so its size is
        ''' empty.
        ''' </summary>
        Public Function SelectedObject() As REOBJECT
            Return New REOBJECT
        End Function

        ''' <summary>
        ''' Refreshes embedded objects; with no objects there is nothing to redraw.
        ''' </summary>
        Public Sub UpdateObjects()
        End Sub

    End Class

End Namespace
