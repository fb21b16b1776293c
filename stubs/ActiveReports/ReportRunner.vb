' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' The layout run behind SectionReport.Run.

Namespace GrapeCity.ActiveReports

    ''' <summary>
    ''' One run of a report. Order: ReportStart; first page (PageHeader); then for each
    ''' row: group footers of the groups that ended (with the previous row's fields), group headers of
    ''' the groups that start, Detail; after the last row all group footers, PageFooter.
    ''' For each section printed: bind every control's DataField from the row (or its summary), raise
    ''' Format, then, if the section is visible, place the visible controls' text. A section that does
    ''' not fit above the page footer goes to a new page. No DataSource: Detail prints once, unbound.
    ''' </summary>
    Friend NotInheritable Class ReportRunner
        Private ReadOnly _report As SectionReport
        Private ReadOnly _pages As New List(Of Page)
        Private ReadOnly _headers As New List(Of GroupHeader)
        Private ReadOnly _footers As New Dictionary(Of Integer, GroupFooter)
        Private ReadOnly _sums As New Dictionary(Of TextBox, Accumulator)
        Private _pageHeader As PageHeader
        Private _pageFooter As PageFooter
        Private _detail As Detail
        Private _page As Page
        Private _y, _bodyTop, _bodyBottom As Single
        Private _row As ReportRow
        Private _stopped As Boolean
        Private ReadOnly _runTime As Date = Date.Now

        ''' <summary>Sum of a TextBox's DataField over its scope: a group level (0 = outermost
        ''' GroupHeader) or AllRows.</summary>
        Private NotInheritable Class Accumulator
            Public Const AllRows As Integer = -1
            Public Scope As Integer
            Public Sum As Decimal

            Public Sub Reset()
                Sum = 0
            End Sub

            Public Sub Add(value As Object)
                If value Is Nothing OrElse value Is DBNull.Value Then Return
                Dim d As Decimal
                If TypeOf value Is String Then
                    If Not Decimal.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return
                Else
                    Try
                        d = Convert.ToDecimal(value, CultureInfo.CurrentCulture)
                    Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                        Return
                    End Try
                End If
                Sum += d
            End Sub
        End Class

        Public Sub New(report As SectionReport)
            _report = report
        End Sub

        Public Function Execute() As List(Of Page)
            ' Of the report's events, only ReportStart and each section's Format are raised here.
            ' ActiveReports also raises DataInitialize, FetchData, BeforePrint, AfterPrint and
            ' ReportEnd, so code hooked to those events never runs against this runner.
            _report.OnReportStart()
            Dim footers As New List(Of GroupFooter)
            For Each s In _report.Sections
                If TypeOf s Is PageHeader Then _pageHeader = DirectCast(s, PageHeader)
                If TypeOf s Is PageFooter Then _pageFooter = DirectCast(s, PageFooter)
                If TypeOf s Is Detail Then _detail = DirectCast(s, Detail)
                If TypeOf s Is GroupHeader Then _headers.Add(DirectCast(s, GroupHeader))
                If TypeOf s Is GroupFooter Then footers.Add(DirectCast(s, GroupFooter))
            Next
            ' Footers come inner to outer: the first pairs with the innermost header.
            For i = 0 To Math.Min(footers.Count, _headers.Count) - 1
                _footers(_headers.Count - 1 - i) = footers(i)
            Next
            CollectSummaries()

            Dim rows = ReportRow.Read(_report.DataSource, _report.DataMember)
            If rows Is Nothing Then rows = New List(Of ReportRow) From {Nothing}
            _row = If(rows.Count > 0, rows(0), Nothing)
            NewPage()
            Dim keys(_headers.Count - 1) As String
            For r = 0 To rows.Count - 1
                If _stopped Then Exit For
                Dim row = rows(r)
                Dim level = If(r = 0, 0, _headers.Count)
                For g = 0 To _headers.Count - 1
                    Dim key = GroupKey(_headers(g), row)
                    If r > 0 AndAlso level = _headers.Count AndAlso Not String.Equals(key, keys(g)) Then level = g
                    keys(g) = key
                Next
                If r > 0 Then PrintFooters(level)           ' still with the previous row
                _row = row
                For Each acc In _sums.Values
                    If acc.Scope >= level Then acc.Reset()
                Next
                For Each pair In _sums
                    Dim v As Object = Nothing
                    If row IsNot Nothing AndAlso row.TryGetField(pair.Key.DataField, v) Then pair.Value.Add(v)
                Next
                For g = level To _headers.Count - 1
                    PrintSection(_headers(g))
                Next
                PrintSection(_detail)
            Next
            If rows.Count > 0 Then PrintFooters(0)
            FinishPage()

            For Each p In _pages
                For Each item In p.Items
                    If item.IsReportInfo Then item.Text = ReportInfo.Resolve(item.Template, p.Number, _pages.Count, _runTime)
                Next
            Next
            Return _pages
        End Function

        Private Shared Function GroupKey(header As GroupHeader, row As ReportRow) As String
            Dim v As Object = Nothing
            If row Is Nothing OrElse String.IsNullOrEmpty(header.DataField) OrElse Not row.TryGetField(header.DataField, v) Then Return Nothing
            Return If(v Is Nothing OrElse v Is DBNull.Value, "", Convert.ToString(v, CultureInfo.InvariantCulture))
        End Function

        Private Sub PrintFooters(downToLevel As Integer)
            For g = _headers.Count - 1 To downToLevel Step -1
                Dim footer As GroupFooter = Nothing
                If _footers.TryGetValue(g, footer) Then PrintSection(footer)
            Next
        End Sub

        ''' <summary>Every TextBox with a SummaryType (SubTotal) gets an accumulator: it adds up over the group
        ''' named by SummaryGroup, else over the group the TextBox sits in (innermost for Detail).</summary>
        Private Sub CollectSummaries()
            For Each s In _report.Sections
                For Each c In s.Controls
                    Dim t = TryCast(c, TextBox)
                    If t Is Nothing OrElse t.SummaryType = SummaryType.None OrElse String.IsNullOrEmpty(t.DataField) Then Continue For
                    Dim acc As New Accumulator()
                    ' The scope comes only from SummaryGroup or the section the box sits in, and
                    ' the value is always a sum. In ActiveReports, SummaryFunc picks the function
                    ' (count, average and so on), and GrandTotal and PageTotal set the range; here
                    ' a GrandTotal or PageTotal box adds up like a SubTotal over its group.
                    acc.Scope = _headers.FindIndex(Function(h) String.Equals(h.Name, t.SummaryGroup, StringComparison.OrdinalIgnoreCase))
                    If acc.Scope < 0 Then acc.Scope = SectionLevel(s)
                    _sums(t) = acc
                Next
            Next
        End Sub

        Private Function SectionLevel(s As SectionReportModel.Section) As Integer
            If TypeOf s Is GroupHeader Then Return _headers.IndexOf(DirectCast(s, GroupHeader))
            For Each pair In _footers
                If pair.Value Is s Then Return pair.Key
            Next
            If TypeOf s Is Detail Then Return _headers.Count - 1
            Return Accumulator.AllRows
        End Function

        ''' <summary>Binds, raises Format and lays out the section; returns its items (not yet placed) or Nothing.</summary>
        Private Function Prepare(section As SectionReportModel.Section) As List(Of PageItem)
            For Each c In section.Controls
                Dim acc As Accumulator = Nothing
                Dim t = TryCast(c, TextBox)
                Dim v As Object = Nothing
                If t IsNot Nothing AndAlso _sums.TryGetValue(t, acc) Then
                    c.BindValue(acc.Sum)
                ElseIf Not String.IsNullOrEmpty(c.DataField) AndAlso _row IsNot Nothing AndAlso _row.TryGetField(c.DataField, v) Then
                    c.BindValue(v)
                End If
            Next
            section.RaiseFormat()
            If Not section.Visible Then Return Nothing
            ' A TextBox or RichTextBox that grows past its height pushes the controls below it down.
            Dim items As New List(Of PageItem)
            Dim pushes As New List(Of KeyValuePair(Of Single, Single))     ' (bottom as designed, growth)
            For Each c In section.Controls.OrderBy(Function(x) x.Top)
                If Not c.Visible Then Continue For
                Dim shift = pushes.Where(Function(p) p.Key <= c.Top + 0.001F).Sum(Function(p) p.Value)
                Dim first = items.Count
                c.Layout(items, _report.PageSettings.Margins.Left, shift)
                If (TypeOf c Is TextBox OrElse TypeOf c Is RichTextBox) AndAlso items.Count > first + 1 Then
                    Dim growth = items(items.Count - 1).Y + items(items.Count - 1).Height - shift - (c.Top + c.Height)
                    If growth > 0.001F Then pushes.Add(New KeyValuePair(Of Single, Single)(c.Top + c.Height, growth))
                End If
            Next
            Return items
        End Function

        Private Shared Function Extent(section As SectionReportModel.Section, items As List(Of PageItem)) As Single
            ' A section never comes out shorter than its designed height here, whatever its
            ' CanShrink setting. ActiveReports shrinks a section with CanShrink on down to its
            ' content.
            Dim h = section.Height
            For Each item In items
                h = Math.Max(h, If(item.Kind = PageItemKind.Line, Math.Max(item.Y, item.Y2), item.Y + item.Height))
            Next
            Return h
        End Function

        Private Sub Place(items As List(Of PageItem), top As Single)
            For Each item In items
                item.Y += top
                If item.Kind = PageItemKind.Line Then item.Y2 += top
                _page.Items.Add(item)
            Next
        End Sub

        Private Sub PrintSection(section As SectionReportModel.Section)
            If section Is Nothing OrElse _stopped Then Return
            Dim items = Prepare(section)
            If items Is Nothing Then Return
            Dim h = Extent(section, items)
            ' Running out of room is the only cause of a page break here. ActiveReports also
            ' starts new pages or keeps a section together by the section's NewPage and
            ' KeepTogether settings, which this runner does not read.
            If _y + h > _bodyBottom AndAlso _y > _bodyTop Then
                FinishPage()
                NewPage()
                If _stopped Then Return
            End If
            Place(items, _y)
            _y += h
        End Sub

        Private Sub NewPage()
            If _report.MaxPages > 0 AndAlso _pages.Count >= _report.MaxPages Then
                _stopped = True
                _page = Nothing
                Return
            End If
            Dim ps = _report.PageSettings
            _page = New Page(_pages.Count + 1, ps.PageWidth, ps.PageHeight)
            _pages.Add(_page)
            _y = ps.Margins.Top
            If _pageHeader IsNot Nothing Then
                Dim items = Prepare(_pageHeader)
                If items IsNot Nothing Then
                    Place(items, _y)
                    _y += Extent(_pageHeader, items)
                End If
            End If
            _bodyTop = _y
            _bodyBottom = ps.PageHeight - ps.Margins.Bottom
            If _pageFooter IsNot Nothing AndAlso _pageFooter.Visible Then _bodyBottom -= _pageFooter.Height
        End Sub

        Private Sub FinishPage()
            If _page Is Nothing OrElse _pageFooter Is Nothing Then Return
            Dim items = Prepare(_pageFooter)
            If items IsNot Nothing Then Place(items, _report.PageSettings.PageHeight - _report.PageSettings.Margins.Bottom - _pageFooter.Height)
        End Sub
    End Class

End Namespace
