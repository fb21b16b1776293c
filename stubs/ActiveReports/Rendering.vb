' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' Drawing pages (on a Graphics, for the Viewer), "printing" to the spool folder, and the Viewer control.

Namespace GrapeCity.ActiveReports.Extensibility.Rendering

    ''' <summary>Draws a page on a Graphics: white sheet at (originX, originY) pixels, pixelsPerInch scale.</summary>
    Public Class GraphicsRenderer
        Private ReadOnly _g As Graphics
        Private ReadOnly _x, _y, _ppi As Single

        Public Sub New(g As Graphics, originX As Single, originY As Single, pixelsPerInch As Single)
            _g = g : _x = originX : _y = originY : _ppi = pixelsPerInch
        End Sub

        Public Sub Render(page As Page)
            Dim sheet As New RectangleF(_x, _y, page.Width * _ppi, page.Height * _ppi)
            _g.FillRectangle(Brushes.White, sheet)
            _g.DrawRectangle(Pens.DimGray, sheet.X, sheet.Y, sheet.Width, sheet.Height)
            For Each item In page.Items
                If item.Kind = PageItemKind.Line Then
                    Using pen As New Pen(Color.Black, Math.Max(1.0F, item.LineWeight * _ppi / 72.0F))
                        _g.DrawLine(pen, _x + item.X * _ppi, _y + item.Y * _ppi, _x + item.X2 * _ppi, _y + item.Y2 * _ppi)
                    End Using
                    Continue For
                End If
                If item.Text = "" Then Continue For
                Using font As New Font(item.FontName, Math.Max(1.0F, item.FontSize * _ppi / 72.0F), If(item.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel),
                      format As New StringFormat(StringFormatFlags.NoWrap)
                    format.Alignment = If(item.Alignment = TextAlignment.Right, StringAlignment.Far,
                                          If(item.Alignment = TextAlignment.Center, StringAlignment.Center, StringAlignment.Near))
                    Dim box As New RectangleF(_x + item.X * _ppi, _y + item.Y * _ppi, Math.Max(item.Width, 0.1F) * _ppi, Math.Max(item.Height, item.FontSize * 1.2F / 72.0F) * _ppi)
                    _g.DrawString(item.Text, font, Brushes.Black, box, format)
                End Using
            Next
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Extensibility.Printing

    ''' <summary>The stand-in printer: each print is a PDF in the spool folder beside the program,
    ''' named "&lt;Document.Name or report&gt;-&lt;yyyyMMddHHmmssfff&gt;.pdf". No dialog is ever shown.</summary>
    Public NotInheritable Class SpoolPrinter
        Private Shared ReadOnly NameLock As New Object()

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpoolFolder As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
            End Get
        End Property

        ''' <summary>Writes the document to the spool folder; returns the file's path, or Nothing when it could not be written.</summary>
        Public Shared Function Spool(document As Global.GrapeCity.ActiveReports.Document.SectionDocument) As String
            If document Is Nothing Then Return Nothing
            Dim name = If(String.IsNullOrWhiteSpace(document.Name), "report", document.Name.Trim())
            For Each bad In Path.GetInvalidFileNameChars().Concat({"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c})
                name = name.Replace(bad, "_"c)
            Next
            Try
                Directory.CreateDirectory(SpoolFolder)
                Dim filePath As String
                SyncLock NameLock
                    Dim stamp = Date.Now.ToString("yyyyMMddHHmmssfff", CultureInfo.InvariantCulture)
                    filePath = Path.Combine(SpoolFolder, name & "-" & stamp & ".pdf")
                    Dim n = 1
                    While File.Exists(filePath)
                        n += 1
                        filePath = Path.Combine(SpoolFolder, name & "-" & stamp & "-" & n & ".pdf")
                    End While
                    File.WriteAllBytes(filePath, New Byte() {})
                End SyncLock
                Call New Export.Pdf.Section.PdfExport().Export(document, filePath)
                Return filePath
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                System.Diagnostics.Trace.WriteLine("Spool printing failed: " & ex.Message)
                Return Nothing
            End Try
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>Shows a run document: a toolbar with Print (into the spool folder, as PrintExtension.Print does)
    ''' over its pages, one under the other on a grey, scrollable surface.</summary>
    Public Class Viewer
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Pages are always drawn at a fixed 96 pixels per inch with no zoom, and the toolbar gets
        ''' only a Print button. The ActiveReports Viewer offers zoom, page navigation and further
        ''' toolbar commands.
        ''' </summary>
        Private Const Gap As Integer = 12
        Private ReadOnly _toolbar As New System.Windows.Forms.ToolStrip()
        Private ReadOnly _surface As New System.Windows.Forms.Panel()
        Private ReadOnly _canvas As New PageCanvas()
        Private _document As Global.GrapeCity.ActiveReports.Document.SectionDocument
        ''' <summary>Scale of the pages.</summary>
        Private Const PixelsPerInch As Single = 96.0F

        Private NotInheritable Class PageCanvas
            Inherits System.Windows.Forms.Control
            Public Owner As Viewer
            Public Sub New()
                SetStyle(System.Windows.Forms.ControlStyles.AllPaintingInWmPaint Or System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer Or
                         System.Windows.Forms.ControlStyles.UserPaint, True)
            End Sub
            Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
                MyBase.OnPaint(e)
                Owner.PaintPages(e.Graphics, e.ClipRectangle)
            End Sub
        End Class

        Public Sub New()
            _surface.Dock = System.Windows.Forms.DockStyle.Fill
            _surface.AutoScroll = True
            _surface.BackColor = Color.Gray
            _canvas.Owner = Me
            _canvas.BackColor = Color.Gray
            _canvas.Location = New Point(0, 0)
            _surface.Controls.Add(_canvas)
            Dim print As New System.Windows.Forms.ToolStripButton("Print")
            AddHandler print.Click, Sub() If _document IsNot Nothing Then PrintExtension.Print(_document, True, True)
            _toolbar.Items.Add(print)
            Controls.Add(_surface)
            Controls.Add(_toolbar)
        End Sub

        Public Sub LoadDocument(document As Global.GrapeCity.ActiveReports.Document.SectionDocument)
            _document = document
            If document IsNot Nothing Then document.EnsureRun()
            _surface.AutoScrollPosition = New Point(0, 0)
            Relayout()
        End Sub

        Private Sub Relayout()
            Dim w = 0.0F, h = CSng(Gap)
            If _document IsNot Nothing Then
                For Each p In _document.Pages
                    w = Math.Max(w, p.Width * PixelsPerInch)
                    h += p.Height * PixelsPerInch + Gap
                Next
            End If
            _canvas.Size = New Size(CInt(w) + 2 * Gap, CInt(h))
            _canvas.Invalidate()
        End Sub

        Private Sub PaintPages(g As Graphics, clip As Rectangle)
            If _document Is Nothing Then Return
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            Dim top = CSng(Gap)
            For Each p In _document.Pages
                Dim height = p.Height * PixelsPerInch
                If top <= clip.Bottom AndAlso top + height >= clip.Top Then
                    Call New Extensibility.Rendering.GraphicsRenderer(g, Gap, top, PixelsPerInch).Render(p)
                End If
                top += height + Gap
            Next
        End Sub
    End Class

End Namespace
