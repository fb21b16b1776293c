' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' SectionReport (the base of every rpt* class), its sections list, and PrintExtension.Print.

Namespace GrapeCity.ActiveReports

    ''' <summary>A report made of sections. Set the sections, page settings and DataSource, then Run:
    ''' Document.Pages holds the result, which PdfExport/RtfExport/PrintExtension/Viewer use.</summary>
    Public Class SectionReport
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _document As New Global.GrapeCity.ActiveReports.Document.SectionDocument()
        Private ReadOnly _runLock As New Object()

        ''' <summary>Raised first thing in Run, before the page settings and data are read.</summary>
        Public Event ReportStart As EventHandler

        Public Sub New()
            _document.Owner = Me
        End Sub

        Public ReadOnly Property Document As Global.GrapeCity.ActiveReports.Document.SectionDocument
            Get
                Return _document
            End Get
        End Property

        Public ReadOnly Property PageSettings As New PageSettings()
        ''' <summary>Width of the designed layout (inches); kept, not used for layout.</summary>
        Public Property PrintWidth As Single = 6.5F
        Public ReadOnly Property Sections As New Collection(Of SectionReportModel.Section)()
        Public Property MasterReport As Boolean = True
        Public ReadOnly Property StyleSheet As New Collection(Of Global.DDCssLib.StyleSheetRule)()
        ''' <summary>Most pages Run produces; 0 means no limit.</summary>
        Public Property MaxPages As Integer
        ''' <summary>A DataSet (with DataMember naming the table) or DataTable.</summary>
        Public Property DataSource As Object
        Public Property DataMember As String = ""

        ''' <summary>Lays the report out on pages: see ReportRunner for the order of things.</summary>
        Public Sub Run()
            SyncLock _runLock
                Dim pages = New ReportRunner(Me).Execute()
                _document.SetPages(pages)
            End SyncLock
        End Sub

        Friend Sub OnReportStart()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _document.Pages.Clear()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Printing. There is no printer here: Print writes the document as a PDF into the spool
    ''' folder (see Extensibility.Printing.SpoolPrinter) and never shows a dialog.</summary>
    Public NotInheritable Class PrintExtension
        Private Sub New()
        End Sub

        ''' <summary>Returns True when the PDF was written to the spool folder.</summary>
        Public Shared Function Print(document As Global.GrapeCity.ActiveReports.Document.SectionDocument,
                                     showPrintDialog As Boolean, showPrintProgressDialog As Boolean,
                                     Optional usePrintingThread As Boolean = True) As Boolean
            Return Extensibility.Printing.SpoolPrinter.Spool(document) IsNot Nothing
        End Function
    End Class

    ''' <summary>One data row: field values looked up by name, ignoring case.</summary>
    Friend NotInheritable Class ReportRow
        Private ReadOnly _row As DataRow

        Private Sub New(row As DataRow)
            _row = row
        End Sub

        Public Function TryGetField(name As String, ByRef value As Object) As Boolean
            Dim i = _row.Table.Columns.IndexOf(name)   ' case-insensitive when the name is unique
            If i < 0 Then Return False
            value = _row(i)
            Return True
        End Function

        ''' <summary>The rows of a data source; Nothing when there is no source (unbound report).
        ''' DataMember picks the table of a DataSet (first table if it names none); it is ignored for
        ''' a DataTable.</summary>
        Public Shared Function Read(source As Object, member As String) As List(Of ReportRow)
            If source Is Nothing Then Return Nothing
            Dim rows As New List(Of ReportRow)
            If TypeOf source Is DataSet Then
                Dim ds = DirectCast(source, DataSet)
                If Not String.IsNullOrEmpty(member) AndAlso ds.Tables.Contains(member) Then
                    source = ds.Tables(member)
                ElseIf ds.Tables.Count > 0 Then
                    source = ds.Tables(0)
                Else
                    Return rows
                End If
            End If
            For Each item As DataRowView In DirectCast(source, DataTable).DefaultView
                rows.Add(New ReportRow(item.Row))
            Next
            Return rows
        End Function
    End Class

End Namespace
