' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' The report model: sections (page header/footer, group header/footer, detail) and the controls
' placed on them (Label, TextBox, Line, ReportInfo, RichTextBox). Positions and sizes are in inches
' from the top left corner of the section.

Namespace GrapeCity.ActiveReports.SectionReportModel

    Public Enum SummaryType
        None = 0
        SubTotal = 2
    End Enum

    Public Enum SummaryRunning
        None = 0
        Group = 1
    End Enum

    ''' <summary>Base of every control placed on a section.</summary>
    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Overridable Property Left As Single
        Public Overridable Property Top As Single
        Public Overridable Property Width As Single
        Public Overridable Property Height As Single
        Public Property Visible As Boolean = True
        ''' <summary>Column of the data row whose value the control shows (bound before Format).</summary>
        Public Property DataField As String = ""

        Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(value As PointF)
                Left = value.X
                Top = value.Y
            End Set
        End Property

        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(value As SizeF)
                Width = value.Width
                Height = value.Height
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Takes the value of the bound field (or of a summary).</summary>
        Friend Overridable Sub BindValue(value As Object)
        End Sub

        ''' <summary>Adds what the control draws, offset by (dx, dy), to items.</summary>
        Friend MustOverride Sub Layout(items As List(Of PageItem), dx As Single, dy As Single)

        Friend Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If Not String.IsNullOrEmpty(format) Then
                Try
                    If TypeOf value Is String Then
                        Dim d As Decimal
                        If Decimal.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d.ToString(format)
                    ElseIf TypeOf value Is IFormattable Then
                        Return DirectCast(value, IFormattable).ToString(format, CultureInfo.CurrentCulture)
                    End If
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function
    End Class

    ''' <summary>Base of the controls that show text.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl

        Public Overridable Property Text As String = ""
        Public Property Font As Font
        ''' <summary>CSS text, e.g. "font-size: 8pt; font-weight: bold; text-align: center".</summary>
        Public Property Style As String = ""
        Public Property Alignment As TextAlignment = TextAlignment.Left
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property WrapMode As WrapMode = WrapMode.WordWrap
        Public Property CanShrink As Boolean

        Private Function StyleValue(name As String) As String
            If String.IsNullOrEmpty(Style) Then Return Nothing
            Dim values = Global.DDCssLib.StyleSheetRule.Parse(Style)
            Dim v As String = Nothing
            Return If(values.TryGetValue(name, v), v, Nothing)
        End Function

        Friend Overridable ReadOnly Property FontSize As Single
            Get
                If Font IsNot Nothing Then Return Font.SizeInPoints
                Dim s = StyleValue("font-size")
                Dim size As Single
                If s IsNot Nothing AndAlso Single.TryParse(s.Replace("pt", "").Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, size) Then Return size
                Return 10.0F
            End Get
        End Property

        Friend ReadOnly Property FontName As String
            Get
                ' The name asked for: Mono's Font.Name is the installed family that stands in for it.
                If Font IsNot Nothing Then Return If(Font.OriginalFontName, Font.Name)
                Return If(StyleValue("font-family"), "Arial")
            End Get
        End Property

        ''' <summary>Width of text in points, estimated by kind of character (capitals widest, spaces and
        ''' narrow marks least); Times is narrower than Arial, bold a little wider.</summary>
        Friend Shared Function TextWidth(text As String, fontName As String, size As Single, bold As Boolean) As Single
            Dim serif = fontName.IndexOf("Times", StringComparison.OrdinalIgnoreCase) >= 0
            Dim em = 0.0F
            For Each ch In If(text, "")
                If ch = " "c OrElse "Iijlft.,:;'|!()[]/-".IndexOf(ch) >= 0 Then
                    em += If(serif, 0.27F, 0.29F)
                ElseIf Char.IsUpper(ch) OrElse ch = "m"c OrElse ch = "w"c OrElse ch = "%"c Then
                    em += 0.68F
                ElseIf Char.IsDigit(ch) Then
                    em += If(serif, 0.5F, 0.556F)
                Else
                    em += If(serif, 0.45F, 0.52F)
                End If
            Next
            Return em * size * If(bold, 1.08F, 1.0F)
        End Function

        Friend ReadOnly Property IsBold As Boolean
            Get
                If Font IsNot Nothing Then Return Font.Bold
                Return String.Equals(StyleValue("font-weight"), "bold", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Friend ReadOnly Property EffectiveAlignment As TextAlignment
            Get
                If Alignment <> TextAlignment.Left Then Return Alignment
                Select Case If(StyleValue("text-align"), "").ToLowerInvariant()
                    Case "center" : Return TextAlignment.Center
                    Case "right" : Return TextAlignment.Right
                End Select
                Return TextAlignment.Left
            End Get
        End Property

        ''' <summary>The text as output (ReportInfo computes its own).</summary>
        Friend Overridable Function OutputText() As String
            Return If(Text, "")
        End Function

        Friend Overrides Sub BindValue(value As Object)
            Text = FormatValue(value, Nothing)
        End Sub

        ''' <summary>One item per line of text; lines longer than the box wrap at spaces unless NoWrap.</summary>
        Friend Overrides Sub Layout(items As List(Of PageItem), dx As Single, dy As Single)
            Dim size = FontSize
            Dim lineHeight = size * 1.2F / 72.0F
            Dim lines As New List(Of String)
            Dim name = FontName, bold = IsBold, room = Width * 72.0F
            Dim fits = Function(s As String) TextWidth(s, name, size, bold) <= room
            For Each raw In OutputText().Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
                If WrapMode = WrapMode.NoWrap OrElse Width <= 0 OrElse fits(raw) Then
                    lines.Add(raw)
                    Continue For
                End If
                Dim rest = raw
                While rest <> "" AndAlso Not fits(rest)
                    Dim perLine = 1
                    While fits(rest.Substring(0, perLine + 1))
                        perLine += 1
                    End While
                    ' Break at the last space that fits; a word longer than the line breaks where the line is full.
                    Dim cut = rest.LastIndexOf(" "c, perLine)
                    If cut <= 0 Then cut = perLine
                    lines.Add(rest.Substring(0, cut).TrimEnd())
                    rest = rest.Substring(cut).TrimStart()
                End While
                If rest <> "" Then lines.Add(rest)
            Next
            ' A label shows only the lines its box has room for (at least one).
            If TypeOf Me Is Label Then
                While lines.Count > 1 AndAlso lines.Count * lineHeight > Height
                    lines.RemoveAt(lines.Count - 1)
                End While
            End If
            ' Style "vertical-align: bottom" or "middle" moves the text down within the box.
            Dim spare = Math.Max(0, Height - lines.Count * lineHeight)
            Select Case If(StyleValue("vertical-align"), "").ToLowerInvariant()
                Case "bottom"
                Case "middle" : spare /= 2
                Case Else : spare = 0
            End Select
            For i = 0 To lines.Count - 1
                items.Add(New PageItem() With {
                    .Text = lines(i), .X = dx + Left, .Y = dy + Top + spare + i * lineHeight, .Width = Width,
                    .Height = If(lines.Count = 1, Math.Max(Height - spare, lineHeight), lineHeight),
                    .FontName = FontName, .FontSize = size,
                    .Bold = IsBold, .Alignment = EffectiveAlignment})
            Next
        End Sub
    End Class

    Public Class Label
        Inherits TextControl
        Public Property HyperLink As String
    End Class

    Public Class TextBox
        Inherits TextControl

        Public Property DistinctField As String
        ''' <summary>.NET format string applied to numeric and date values, e.g. "#,##0".</summary>
        Public Property OutputFormat As String
        ''' <summary>Name of the GroupHeader whose rows a SubTotal adds up.</summary>
        Public Property SummaryGroup As String = ""
        Public Property SummaryRunning As SummaryRunning = SummaryRunning.None
        Public Property SummaryType As SummaryType = SummaryType.None

        Friend Overrides Sub BindValue(value As Object)
            Text = FormatValue(value, OutputFormat)
        End Sub
    End Class

    ''' <summary>Page number, page count or run date, from FormatString tokens
    ''' {PageNumber}, {PageCount}, {RunDateTime} or {RunDateTime:format}; no FormatString shows the date.</summary>
    Public Class ReportInfo
        Inherits TextControl
        Public Property FormatString As String

        Friend Overrides Sub Layout(items As List(Of PageItem), dx As Single, dy As Single)
            MyBase.Layout(items, dx, dy)
            Dim item = items(items.Count - 1)
            item.IsReportInfo = True
            item.Template = FormatString
        End Sub

        Friend Shared Function Resolve(template As String, pageNumber As Integer, pageCount As Integer, runTime As Date) As String
            If String.IsNullOrEmpty(template) Then Return runTime.ToString("M/d/yyyy", CultureInfo.InvariantCulture)
            Return RegularExpressions.Regex.Replace(template, "\{(\w+)(?::([^}]*))?\}",
                Function(m)
                    Dim fmt = If(m.Groups(2).Success, m.Groups(2).Value, Nothing)
                    Select Case m.Groups(1).Value.ToLowerInvariant()
                        Case "pagenumber" : Return pageNumber.ToString(fmt, CultureInfo.InvariantCulture)
                        Case "pagecount" : Return pageCount.ToString(fmt, CultureInfo.InvariantCulture)
                        Case "rundatetime" : Return runTime.ToString(If(fmt, "G"), CultureInfo.InvariantCulture)
                    End Select
                    Return m.Value
                End Function)
        End Function
    End Class

    ''' <summary>Rich text; output is the RTF reduced to plain text, in the RTF's first font size (\fsN).</summary>
    Public Class RichTextBox
        Inherits TextControl
        Private _rtf As String = ""
        Private _rtfSize As Single

        Friend Overrides ReadOnly Property FontSize As Single
            Get
                Return If(_rtfSize > 0, _rtfSize, MyBase.FontSize)
            End Get
        End Property

        Public Property AutoReplaceFields As Boolean
        Public Property SelectedText As String = ""
        Public Property SelectionAlignment As TextAlignment
        Public Property SelectionBackColor As Color
        Public Property SelectionBullet As Boolean
        Public Property SelectionCharOffset As Single
        Public Property SelectionColor As Color
        Public Property SelectionFont As Font
        Public Property SelectionHangingIndent As Single
        Public Property SelectionIndent As Single
        Public Property SelectionLength As Integer
        Public Property SelectionRightIndent As Single
        Public Property SelectionStart As Integer

        Public Property RTF As String
            Get
                Return _rtf
            End Get
            Set(value As String)
                _rtf = If(value, "")
                Text = Export.Word.RtfText.ToPlainText(_rtf)
                Dim fs = RegularExpressions.Regex.Match(_rtf, "\\fs(\d+)")
                _rtfSize = If(fs.Success, CInt(fs.Groups(1).Value) / 2.0F, 0)
            End Set
        End Property
    End Class

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2), or across its box when no end points are set.</summary>
    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single = 1.0F
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single

        Friend Overrides Sub Layout(items As List(Of PageItem), dx As Single, dy As Single)
            Dim a = New PointF(X1, Y1), b = New PointF(X2, Y2)
            If X1 = 0 AndAlso X2 = 0 AndAlso Y1 = 0 AndAlso Y2 = 0 Then
                a = New PointF(Left, Top) : b = New PointF(Left + Width, Top + Height)
            End If
            items.Add(New PageItem() With {.Kind = PageItemKind.Line, .Text = "", .X = dx + a.X, .Y = dy + a.Y,
                      .X2 = dx + b.X, .Y2 = dy + b.Y, .LineWeight = LineWeight})
        End Sub
    End Class

    Public Class ControlCollection
        Inherits Collection(Of ARControl)

        Public Sub AddRange(controls As ARControl())
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>Base of every section. Format is raised after the section's controls are bound,
    ''' before their text is taken.</summary>
    Public MustInherit Class Section
        Public Property Name As String = ""
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New ControlCollection()

        Public Event Format As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    ''' <summary>Starts a new group whenever the value of DataField changes; without DataField one group spans all rows.</summary>
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String = ""
    End Class

    ''' <summary>Printed after the last row of its group (paired with the headers from the inside out).</summary>
    Public Class GroupFooter
        Inherits Section
    End Class

End Namespace
