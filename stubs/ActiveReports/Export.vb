' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' Exports of a run document: PDF (a minimal text PDF written by hand, Helvetica or Times) and RTF (the pages'
' text laid out in a fixed-pitch font), plus the RTF-to-plain-text reduction RichTextBox uses.

Namespace GrapeCity.ActiveReports.Export.Text

    ''' <summary>Turns a page into lines of text: items in rows by their Y, placed in columns by their X.</summary>
    Public NotInheritable Class TextLayout
        Private Sub New()
        End Sub

        Public Shared Function ToLines(page As Page, charsPerInch As Single) As List(Of String)
            Dim texts = page.Items.Where(Function(i) i.Kind = PageItemKind.Text AndAlso i.Text.Trim() <> "").
                OrderBy(Function(i) i.Y).ThenBy(Function(i) i.X).ToList()
            Dim lines As New List(Of String)
            If texts.Count = 0 Then Return lines
            Dim minX = texts.Min(Function(i) i.X)
            Dim rowY = Single.MinValue
            Dim sb As StringBuilder = Nothing
            For Each item In texts.OrderBy(Function(i) Math.Round(i.Y / 0.06F)).ThenBy(Function(i) i.X)
                If sb Is Nothing OrElse item.Y - rowY > 0.06F Then
                    If sb IsNot Nothing Then lines.Add(sb.ToString())
                    sb = New StringBuilder()
                    rowY = item.Y
                End If
                Dim text = item.Text.Trim()
                Dim col = CInt(Math.Round((item.X - minX) * charsPerInch))
                If item.Alignment = TextAlignment.Right Then col = CInt(Math.Round((item.X + item.Width - minX) * charsPerInch)) - text.Length
                If item.Alignment = TextAlignment.Center Then col = CInt(Math.Round((item.X + item.Width / 2 - minX) * charsPerInch)) - text.Length \ 2
                col = Math.Max(col, If(sb.Length = 0, 0, sb.Length + 1))
                sb.Append(" "c, col - sb.Length).Append(text)
            Next
            lines.Add(sb.ToString())
            Return lines
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf

    ''' <summary>Numbered PDF objects written with a correct cross-reference table.</summary>
    Friend NotInheritable Class PdfWriter
        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
        Private ReadOnly _bodies As New List(Of String)

        Public Function Reserve() As Integer
            _bodies.Add(Nothing)
            Return _bodies.Count
        End Function

        Public Sub SetBody(number As Integer, body As String)
            _bodies(number - 1) = body
        End Sub

        Public Function Add(body As String) As Integer
            _bodies.Add(body)
            Return _bodies.Count
        End Function

        Public Shared Function StreamBody(content As String) As String
            Return "<< /Length " & Latin1.GetByteCount(content) & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream"
        End Function

        ''' <summary>A PDF string literal: ( ) \ escaped, other characters outside printable ASCII as octal (WinAnsi), '?' past Latin-1.</summary>
        Public Shared Function Str(text As String) As String
            Dim sb As New StringBuilder("(")
            For Each ch In If(text, "")
                Dim code = AscW(ch)
                If ch = "("c OrElse ch = ")"c OrElse ch = "\"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf code >= 32 AndAlso code < 127 Then
                    sb.Append(ch)
                ElseIf code >= 160 AndAlso code <= 255 Then
                    sb.Append("\"c).Append(Convert.ToString(code, 8).PadLeft(3, "0"c))
                ElseIf code = 9 Then
                    sb.Append(" "c)
                ElseIf code >= 32 Then
                    ' Characters past Latin-1 come out as '?', because the page refers only to the
                    ' standard Type1 fonts with WinAnsiEncoding and embeds none. ActiveReports
                    ' embeds the fonts it draws with, so such text keeps its glyphs.
                    sb.Append("?"c)
                End If
            Next
            Return sb.Append(")"c).ToString()
        End Function

        Public Shared Function Num(value As Single) As String
            Return value.ToString("0.##", CultureInfo.InvariantCulture)
        End Function

        Public Sub Save(filePath As String, root As Integer, info As Integer)
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Dim write = Sub(s As String)
                                Dim b = Latin1.GetBytes(s)
                                fs.Write(b, 0, b.Length)
                            End Sub
                write("%PDF-1.4" & vbLf & "%" & ChrW(226) & ChrW(227) & ChrW(207) & ChrW(211) & vbLf)
                Dim offsets As New List(Of Long)
                For i = 0 To _bodies.Count - 1
                    offsets.Add(fs.Position)
                    write((i + 1) & " 0 obj" & vbLf & _bodies(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref = fs.Position
                Dim sb As New StringBuilder()
                sb.Append("xref" & vbLf & "0 " & (_bodies.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    sb.Append(o.ToString("D10", CultureInfo.InvariantCulture) & " 00000 n " & vbLf)
                Next
                sb.Append("trailer" & vbLf & "<< /Size " & (_bodies.Count + 1) & " /Root " & root & " 0 R /Info " & info & " 0 R >>" & vbLf)
                sb.Append("startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                write(sb.ToString())
            End Using
        End Sub
    End Class

    ''' <summary>The content stream of one page: text in Helvetica (F1, bold F2) or, for Times fonts, Times (F3, bold F4), and lines.</summary>
    Friend NotInheritable Class PdfPageContent
        Public ReadOnly Property Content As New StringBuilder()

        Public Sub Render(page As Page)
            Dim h = page.Height * 72.0F
            For Each item In page.Items
                If item.Kind = PageItemKind.Line Then
                    Content.Append(PdfWriter.Num(item.LineWeight) & " w " & PdfWriter.Num(item.X * 72) & " " & PdfWriter.Num(h - item.Y * 72) & " m " &
                                   PdfWriter.Num(item.X2 * 72) & " " & PdfWriter.Num(h - item.Y2 * 72) & " l S" & vbLf)
                    Continue For
                End If
                If item.Text.Trim() = "" Then Continue For
                ' Every font whose name lacks "Times" is drawn in Helvetica, and only regular and
                ' bold faces exist. ActiveReports' PDF export draws each control with its own
                ' font, italics included.
                Dim serif = item.FontName.IndexOf("Times", StringComparison.OrdinalIgnoreCase) >= 0
                Dim textWidth = TextControl.TextWidth(item.Text, item.FontName, item.FontSize, item.Bold)
                Dim x = item.X * 72
                If item.Alignment = TextAlignment.Right Then x += Math.Max(0, item.Width * 72 - textWidth)
                If item.Alignment = TextAlignment.Center Then x += Math.Max(0, (item.Width * 72 - textWidth) / 2)
                Dim y = h - item.Y * 72 - item.FontSize * 0.9F
                Content.Append("BT /F" & (If(serif, 3, 1) + If(item.Bold, 1, 0)) & " " & PdfWriter.Num(item.FontSize) & " Tf " & PdfWriter.Num(x) & " " &
                               PdfWriter.Num(y) & " Td " & PdfWriter.Str(item.Text) & " Tj ET" & vbLf)
            Next
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    ''' <summary>Permissions asked for the PDF. Kept only: the stand-in writes an unencrypted PDF.</summary>
    <Flags>
    Public Enum PdfPermissions
        AllowPrint = 1
        AllowModifyContents = 2
        AllowCopy = 4
        AllowModifyAnnotations = 8
        AllowFillIn = 16
        AllowAccessibleReaders = 32
        AllowAssembly = 64
    End Enum

    Public Class PdfSecurity
        Public Property Permissions As PdfPermissions = PdfPermissions.AllowPrint Or PdfPermissions.AllowCopy
    End Class

    ''' <summary>Writes a document as a PDF: one PDF page per report page, its text in Helvetica or Times.</summary>
    Public Class PdfExport
        Public ReadOnly Property Security As New PdfSecurity()

        Public Sub Export(document As Global.GrapeCity.ActiveReports.Document.SectionDocument, filePath As String)
            document.EnsureRun()
            Dim pdf As New PdfWriter()
            Dim catalog = pdf.Add("<< /Type /Catalog /Pages 2 0 R >>")
            Dim pagesObj = pdf.Reserve()
            Dim font = pdf.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            Dim boldFont = pdf.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>")
            Dim serifFont = pdf.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Times-Roman /Encoding /WinAnsiEncoding >>")
            Dim serifBoldFont = pdf.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Times-Bold /Encoding /WinAnsiEncoding >>")
            Dim pages = If(document.Pages.Count > 0, document.Pages, New List(Of Page) From {New Page(1, 8.5F, 11.0F)})
            Dim kids As New List(Of String)
            For Each p In pages
                Dim content As New PdfPageContent()
                content.Render(p)
                Dim contentObj = pdf.Add(PdfWriter.StreamBody(content.Content.ToString()))
                Dim pageObj = pdf.Add("<< /Type /Page /Parent " & pagesObj & " 0 R /MediaBox [0 0 " & PdfWriter.Num(p.Width * 72) & " " &
                                      PdfWriter.Num(p.Height * 72) & "] /Resources << /Font << /F1 " & font & " 0 R /F2 " & boldFont &
                                      " 0 R /F3 " & serifFont & " 0 R /F4 " & serifBoldFont & " 0 R >> >> /Contents " & contentObj & " 0 R >>")
                kids.Add(pageObj & " 0 R")
            Next
            pdf.SetBody(pagesObj, "<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & kids.Count & " >>")
            Dim info = pdf.Add("<< /Title " & PdfWriter.Str(document.Name) & " /Producer (HMDA report stand-in) >>")
            pdf.Save(filePath, catalog, info)
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Word

    ''' <summary>RTF text: reduce RTF to plain text (control words stripped), and escape plain text for RTF.</summary>
    Friend NotInheritable Class RtfText
        Private Shared ReadOnly SkippedGroups As New HashSet(Of String) From {
            "fonttbl", "colortbl", "stylesheet", "info", "pict", "header", "footer", "listtable",
            "listoverridetable", "rsidtbl", "generator", "themedata", "colorschememapping", "latentstyles", "datastore", "xmlnstbl"}

        Public Shared Function ToPlainText(rtf As String) As String
            If String.IsNullOrEmpty(rtf) OrElse Not rtf.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then Return If(rtf, "")
            Dim sb As New StringBuilder()
            Dim depth = 0, skipDepth = -1, i = 0, ucSkip = 1
            While i < rtf.Length
                Dim ch = rtf(i)
                Dim emit As String = Nothing
                If ch = "{"c Then
                    depth += 1
                    i += 1
                    If skipDepth < 0 AndAlso i < rtf.Length AndAlso rtf(i) = "\"c Then
                        Dim m = RegularExpressions.Regex.Match(rtf.Substring(i, Math.Min(40, rtf.Length - i)), "^\\(\*|[a-z]+)")
                        If m.Success AndAlso (m.Groups(1).Value = "*" OrElse SkippedGroups.Contains(m.Groups(1).Value)) Then skipDepth = depth
                    End If
                ElseIf ch = "}"c Then
                    If depth = skipDepth Then skipDepth = -1
                    depth -= 1
                    i += 1
                ElseIf ch = "\"c AndAlso i + 1 < rtf.Length Then
                    Dim n = rtf(i + 1)
                    If n = "\"c OrElse n = "{"c OrElse n = "}"c Then
                        emit = n : i += 2
                    ElseIf n = "'"c AndAlso i + 3 < rtf.Length Then
                        emit = ChrW(Convert.ToInt32(rtf.Substring(i + 2, 2), 16)) : i += 4
                    ElseIf Char.IsLetter(n) Then
                        Dim m = RegularExpressions.Regex.Match(rtf.Substring(i + 1, Math.Min(40, rtf.Length - i - 1)), "^([a-z]+)(-?\d+)? ?")
                        i += 1 + m.Length
                        Dim param = If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
                        Select Case m.Groups(1).Value
                            Case "par", "line" : emit = vbLf
                            Case "tab" : emit = vbTab
                            Case "uc" : ucSkip = param
                            Case "u"
                                emit = ChrW(If(param < 0, param + 65536, param))
                                i += ucSkip
                        End Select
                    Else
                        If n = "~"c Then emit = " "
                        i += 2
                    End If
                ElseIf ch = vbCr OrElse ch = vbLf Then
                    i += 1
                Else
                    emit = ch : i += 1
                End If
                If emit IsNot Nothing AndAlso skipDepth < 0 Then sb.Append(emit)
            End While
            Return sb.ToString().TrimEnd(ChrW(10), " "c)
        End Function

        Public Shared Function Escape(text As String) As String
            Dim sb As New StringBuilder()
            For Each ch In If(text, "")
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                    Case vbTab : sb.Append("\tab ")
                    Case Else
                        If AscW(ch) > 126 Then sb.Append("\u" & CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0)) & "?") Else sb.Append(ch)
                End Select
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Word.Section

    ''' <summary>Writes a document as RTF: each page's text in rows and columns (Courier New 8pt), a page break between pages.</summary>
    Public Class RtfExport
        Public Sub Export(document As Global.GrapeCity.ActiveReports.Document.SectionDocument, filePath As String)
            document.EnsureRun()
            Dim sb As New StringBuilder("{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fmodern Courier New;}}" & vbLf)
            If document.Pages.Count > 0 Then
                Dim first = document.Pages(0)
                sb.Append("\paperw" & CInt(first.Width * 1440) & "\paperh" & CInt(first.Height * 1440) & If(first.Width > first.Height, "\landscape", ""))
            End If
            sb.Append("\margl720\margr720\margt720\margb720\f0\fs16" & vbLf)
            For p = 0 To document.Pages.Count - 1
                If p > 0 Then sb.Append("\page" & vbLf)
                For Each line In Global.GrapeCity.ActiveReports.Export.Text.TextLayout.ToLines(document.Pages(p), 15)
                    sb.Append(RtfText.Escape(line) & "\par" & vbLf)
                Next
            Next
            sb.Append("}" & vbLf)
            File.WriteAllText(filePath, sb.ToString(), Encoding.ASCII)
        End Sub
    End Class

End Namespace
