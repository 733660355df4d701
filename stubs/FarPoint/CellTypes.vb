' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' Cell types: each keeps its settings, turns a value into display text, paints it and reacts to a click.
Imports FarPoint.Win.Spread

Namespace FarPoint.Win.Spread.CellType
    Public Interface ICellType
        Function Format(value As Object) As String
        Function Parse(text As String) As Object
    End Interface

    ' Common base of the cell types (GrapeCity's cell types plug in here too).
    Public Class BaseCellType
        Implements ICellType
        Public Property [ReadOnly] As Boolean
        Public Property Name As String = ""

        Public Overridable Function Format(value As Object) As String Implements ICellType.Format
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString()
        End Function
        Public Overridable Function Parse(text As String) As Object Implements ICellType.Parse
            Return text
        End Function
        ' True when the cell takes typed text through the editor box.
        Public Overridable ReadOnly Property CanEdit As Boolean
            Get
                Return Not [ReadOnly]
            End Get
        End Property
        ' Choices offered while editing (a drop-down list); Nothing for a free text box.
        Public Overridable Function GetChoices() As String()
            Return Nothing
        End Function
        ' A click on the cell; returns True when the click changed the value itself (check box).
        Public Overridable Function OnClick(cell As Cell) As Boolean
            Return False
        End Function
        ''' <summary>
        ''' This paint signature is the stub's own: Spread's renderers receive an Appearance, the
        ''' selected and locked flags and a zoom factor rather than separate font, colour, alignment
        ''' and wrap arguments, so code written against this overload will not carry over to the
        ''' real cell types unchanged.
        ''' </summary>
        Public Overridable Sub PaintCell(g As Graphics, r As Rectangle, value As Object, font As Font, fore As Color,
                                         h As CellHorizontalAlignment, v As CellVerticalAlignment, wrap As Boolean)
            DrawText(g, r, Format(value), font, fore, h, v, wrap, IsNumber(value))
        End Sub
        Public Overridable ReadOnly Property WordWrapping As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Shared Function IsNumber(value As Object) As Boolean
            Return value IsNot Nothing AndAlso (TypeOf value Is Integer OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal OrElse
                TypeOf value Is Long OrElse TypeOf value Is Single OrElse TypeOf value Is Short)
        End Function
        ' Draws text at points only (no layout rectangle, no clip): Mono's printer graphics mis-scale both.
        Public Shared Sub DrawText(g As Graphics, r As Rectangle, text As String, font As Font, fore As Color,
                                   h As CellHorizontalAlignment, v As CellVerticalAlignment, wrap As Boolean, Optional numeric As Boolean = False)
            If String.IsNullOrEmpty(text) OrElse r.Width <= 4 OrElse r.Height <= 2 Then Return
            Dim bw As Single = r.Width - 4
            If h = CellHorizontalAlignment.General Then h = If(numeric, CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            Dim lines As New List(Of String)
            For Each para In text.Replace(vbCrLf, vbLf).Split(ChrW(10))
                ' An empty line stays an empty line.
                If Not wrap OrElse para.Length = 0 Then lines.Add(Fit(g, para, font, bw)) : Continue For
                Dim rest = para
                Do
                    Dim part = Fit(g, rest, font, bw)
                    If part.Length = 0 Then part = rest.Substring(0, 1)
                    If part.Length < rest.Length Then
                        Dim sp = part.LastIndexOf(" "c)
                        If sp > 0 Then part = part.Substring(0, sp + 1)
                    End If
                    lines.Add(part.TrimEnd())
                    rest = rest.Substring(part.Length).TrimStart()
                Loop While rest.Length > 0
            Next
            Dim lh = g.MeasureString("Ag", font).Height
            Dim maxLines = Math.Max(1, CInt(Math.Floor((r.Height - 1) / lh)))
            If lines.Count > maxLines Then lines = lines.GetRange(0, maxLines)
            Dim total = lh * lines.Count
            Dim y = If(v = CellVerticalAlignment.Top, r.Y + 1, If(v = CellVerticalAlignment.Bottom, r.Bottom - total - 1, r.Y + (r.Height - total) / 2))
            Using b As New SolidBrush(If(fore.IsEmpty, Color.Black, fore))
                For Each ln In lines
                    If ln.Length > 0 Then
                        Dim w = g.MeasureString(ln, font).Width
                        Dim x = If(h = CellHorizontalAlignment.Center, r.X + (r.Width - w) / 2, If(h = CellHorizontalAlignment.Right, r.Right - 2 - w, r.X + 1))
                        DrawAt(g, ln, font, b, x, y)
                    End If
                    y += lh
                Next
            End Using
        End Sub
        ' Mono's printer graphics place a string's origin in points but scale transforms right: so move there by a transform.
        Public Shared Sub DrawAt(g As Graphics, s As String, font As Font, b As Brush, x As Single, y As Single)
            Dim st = g.Save()
            g.TranslateTransform(x, y)
            g.DrawString(s, font, b, 0, 0)
            g.Restore(st)
        End Sub
        ' The longest start of s that fits in width.
        Private Shared Function Fit(g As Graphics, s As String, font As Font, width As Single) As String
            If s.Length = 0 OrElse g.MeasureString(s, font).Width <= width + 4 Then Return s
            Dim lo = 0, hi = s.Length
            While lo < hi
                Dim m = (lo + hi + 1) \ 2
                If g.MeasureString(s.Substring(0, m), font).Width <= width + 4 Then lo = m Else hi = m - 1
            End While
            Return s.Substring(0, lo)
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Overrides ReadOnly Property WordWrapping As Boolean
            Get
                Return WordWrap OrElse Multiline
            End Get
        End Property
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Public Overrides ReadOnly Property WordWrapping As Boolean
            Get
                Return WordWrap OrElse Multiline
            End Get
        End Property
    End Class

    Public Class CheckBoxPicture
        Public Property [True] As Image
        Public Property TruePressed As Image
        Public Property TrueDisabled As Image
        Public Property [False] As Image
        Public Property FalsePressed As Image
        Public Property FalseDisabled As Image
        Public Property Indeterminate As Image
        Public Property IndeterminatePressed As Image
        Public Property IndeterminateDisabled As Image
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property ThreeState As Boolean
        Public Property TextTrue As String = ""
        Public Property TextFalse As String = ""
        Public Property TextIndeterminate As String = ""
        Public Property Caption As String = ""
        Public Property FocusRectangle As FarPoint.Win.FocusRectangle
        Public ReadOnly Property Picture As New CheckBoxPicture

        ' 0 = unchecked, 1 = checked, 2 = indeterminate.
        Public Shared Function State(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            Dim s = value.ToString().Trim()
            If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return 1
            Dim d As Double
            If Double.TryParse(s, d) Then Return If(d = 2, 2, If(d <> 0, 1, 0))
            Return 0
        End Function
        Public Overrides ReadOnly Property CanEdit As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides Function Format(value As Object) As String
            Select Case State(value)
                Case 1 : Return TextTrue
                Case 2 : Return TextIndeterminate
                Case Else : Return TextFalse
            End Select
        End Function
        Public Overrides Function Parse(text As String) As Object
            Return State(text) = 1
        End Function
        Public Overrides Function OnClick(cell As Cell) As Boolean
            If [ReadOnly] Then Return False
            Dim v = cell.Value
            Dim st = State(v)
            If ThreeState Then
                cell.Value = (st + 1) Mod 3
            ElseIf v IsNot Nothing AndAlso BaseCellType.IsNumber(v) Then
                cell.Value = If(st = 1, 0, 1)
            Else
                cell.Value = (st <> 1)
            End If
            Return True
        End Function
        Public Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, font As Font, fore As Color,
                                       h As CellHorizontalAlignment, v As CellVerticalAlignment, wrap As Boolean)
            Dim st = State(value)
            Dim img As Image = If(st = 1, Picture.True, If(st = 2, Picture.Indeterminate, Picture.False))
            Dim sz = 13
            Dim box As New Rectangle(r.X + (r.Width - sz) \ 2, r.Y + (r.Height - sz) \ 2, sz, sz)
            Dim caption = Format(value)
            If caption = "" Then caption = Me.Caption
            If caption <> "" Then box.X = r.X + 3
            If img IsNot Nothing Then
                g.DrawImage(img, New Rectangle(r.X + (r.Width - img.Width) \ 2, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height))
            Else
                g.FillRectangle(Brushes.White, box)
                g.DrawRectangle(Pens.DimGray, box)
                If st = 1 Then
                    Using p As New Pen(Color.Black, 2)
                        g.DrawLines(p, {New Point(box.X + 3, box.Y + 6), New Point(box.X + 5, box.Y + 9), New Point(box.X + 10, box.Y + 3)})
                    End Using
                ElseIf st = 2 Then
                    g.FillRectangle(Brushes.Gray, box.X + 3, box.Y + 3, sz - 6, sz - 6)
                End If
            End If
            If caption <> "" Then DrawText(g, New Rectangle(box.Right + 2, r.Y, r.Right - box.Right - 2, r.Height), caption, font, fore, CellHorizontalAlignment.Left, v, False)
        End Sub
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = -1
        Public Property MinimumValue As Double = -99999999
        Public Property MaximumValue As Double = 99999999
        Public Property ShrinkToFit As Boolean
        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString() = "" Then Return ""
            Dim d As Double
            If Not Double.TryParse(value.ToString(), d) Then Return value.ToString()
            If DecimalPlaces < 0 Then Return d.ToString()
            Return d.ToString("F" & DecimalPlaces)
        End Function
        Public Overrides Function Parse(text As String) As Object
            Dim d As Double
            If Double.TryParse(text, d) Then Return Math.Min(Math.Max(d, MinimumValue), MaximumValue)
            Return Nothing
        End Function
    End Class

    Public Class PercentCellType
        Inherits NumberCellType
        Public Overrides Function Format(value As Object) As String
            Dim d As Double
            If value Is Nothing OrElse Not Double.TryParse(value.ToString(), d) Then Return MyBase.Format(value)
            Return (d * 100).ToString(If(DecimalPlaces < 0, "0", "F" & DecimalPlaces)) & "%"
        End Function
        Public Overrides Function Parse(text As String) As Object
            Dim d As Double
            If Double.TryParse(text.Replace("%", ""), d) Then Return d / 100
            Return Nothing
        End Function
    End Class

    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property UserDefinedFormat As String = ""
        Public Property NullDisplay As String = ""
        Public Property TimeDefault As Date
        Public Property MaximumTime As TimeSpan
        Public Property Calendar As System.Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property TimeSeparator As Char = ":"c
        Public Property DateSeparator As Char = "-"c
        Private Function Pattern() As String
            ' Each built-in choice here maps to a fixed year-month-day pattern, whatever the
            ' current culture or the DateSeparator and TimeSeparator settings. Spread's ShortDate
            ' and LongDate follow the system's culture date formats instead, so displayed and
            ' parsed dates can differ from the real control.
            Select Case DateTimeFormat
                Case DateTimeFormat.UserDefined : Return If(UserDefinedFormat = "", "yyyy-MM-dd", UserDefinedFormat)
                Case DateTimeFormat.LongDate : Return "yyyy-MM-dd dddd"
                Case DateTimeFormat.TimeOnly : Return "HH:mm"
                Case DateTimeFormat.ShortDateWithTime : Return "yyyy-MM-dd HH:mm"
                Case Else : Return "yyyy-MM-dd"
            End Select
        End Function
        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString() = "" Then Return NullDisplay
            If TypeOf value Is Date Then Return CDate(value).ToString(Pattern())
            Dim d As Date
            If Date.TryParse(value.ToString(), d) Then Return d.ToString(Pattern())
            Return value.ToString()
        End Function
        Public Overrides Function Parse(text As String) As Object
            Dim d As Date
            If Date.TryParseExact(text, Pattern(), Nothing, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(text, d) Then Return d
            Return Nothing
        End Function
    End Class

    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As FarPoint.Win.RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
        Public Overrides ReadOnly Property CanEdit As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides Function Format(value As Object) As String
            If TypeOf value Is Image Then Return ""
            Return MyBase.Format(value)
        End Function
        Public Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, font As Font, fore As Color,
                                       h As CellHorizontalAlignment, v As CellVerticalAlignment, wrap As Boolean)
            Dim img = TryCast(value, Image)
            If img Is Nothing Then
                MyBase.PaintCell(g, r, value, font, fore, h, v, wrap)
                Return
            End If
            If Style = FarPoint.Win.RenderStyle.Normal Then
                g.DrawImage(img, New Rectangle(r.X + (r.Width - img.Width) \ 2, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height))
            Else
                Dim k = Math.Min(r.Width / img.Width, r.Height / img.Height)
                Dim w = CInt(img.Width * k), hh = CInt(img.Height * k)
                g.DrawImage(img, New Rectangle(r.X + (r.Width - w) \ 2, r.Y + (r.Height - hh) \ 2, w, hh))
            End If
        End Sub
    End Class

    ' Drop-down list of strings; the chosen string becomes the cell's value.
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        ''' <summary>
        ''' ItemData is only stored: GetChoices, Format and Parse ignore it, so the cell value is
        ''' always the chosen item's text. In Spread, setting EditorValue lets the cell hold the
        ''' index or the item data instead.
        ''' </summary>
        Public Property ItemData As String() = New String() {}
        Public Property Editable As Boolean
        Public Overrides Function GetChoices() As String()
            Return Items
        End Function
    End Class

    ' A push button in the cell; a click raises the grid's ButtonClicked.
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
        Public Property Picture As Image
        Public Overrides ReadOnly Property CanEdit As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides Function OnClick(cell As Cell) As Boolean
            Return Not [ReadOnly]
        End Function
        Public Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, font As Font, fore As Color,
                                       h As CellHorizontalAlignment, v As CellVerticalAlignment, wrap As Boolean)
            Dim b As New Rectangle(r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3)
            g.FillRectangle(SystemBrushes.Control, b)
            g.DrawRectangle(SystemPens.ControlDark, b)
            If Picture IsNot Nothing Then
                g.DrawImage(Picture, New Rectangle(b.X + 2, b.Y + (b.Height - Picture.Height) \ 2, Picture.Width, Picture.Height))
                DrawText(g, New Rectangle(b.X + Picture.Width + 4, b.Y, b.Width - Picture.Width - 4, b.Height), Text, font, fore, CellHorizontalAlignment.Left, CellVerticalAlignment.Center, False)
            Else
                DrawText(g, b, Text, font, fore, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
            End If
        End Sub
    End Class

    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String = ""
    End Class

    ''' <summary>
    ''' These renderer classes add nothing to RendererSettings in this stub, so assigning one
    ''' changes no drawing. In Spread each is a header, footer, corner or filter-bar renderer that
    ''' paints its cells with its own flat or enhanced look.
    ''' </summary>
    Public Class EnhancedRowHeaderRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatRowHeaderRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatColumnHeaderRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatColumnFooterRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatCornerHeaderRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatCornerFooterRenderer
        Inherits RendererSettings
    End Class
    Public Class FlatFilterBarHeaderRenderer
        Inherits RendererSettings
    End Class
End Namespace
