' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' The run report as a document of pages, the page settings, and the items drawn on a page.
' Every length is in inches, measured from the top left corner of the paper.

Namespace GrapeCity.ActiveReports.Document

    ''' <summary>What SectionReport.Run produces: a named list of pages. Exports and printing read it.</summary>
    Public Class SectionDocument
        Private _pages As New List(Of Page)
        Friend Owner As SectionReport

        Public Property Name As String = ""
        Public ReadOnly Property Printer As New Printer()

        ''' <summary>The pages of the last Run (empty before the report has run).</summary>
        Public ReadOnly Property Pages As List(Of Page)
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>True once the owning report has run at least once.</summary>
        Friend Property HasRun As Boolean

        Friend Sub SetPages(pages As List(Of Page))
            _pages = pages
            HasRun = True
        End Sub

        ''' <summary>Runs the owning report if nobody has yet, so exporting or printing a document
        ''' whose report was never run still gives its pages.</summary>
        Friend Sub EnsureRun()
            If Not HasRun AndAlso Owner IsNot Nothing Then Owner.Run()
        End Sub
    End Class

    ''' <summary>The printer the document goes to. Only its name is kept; printing goes to the spool folder.</summary>
    Public Class Printer
        Public Property PrinterName As String = ""
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section

    Public Enum PageOrientation
        Portrait = 0
        Landscape = 1
    End Enum

    Public Enum TextAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum WrapMode
        NoWrap = 0
        WordWrap = 1
    End Enum

    Public Class Margins
        Public Property Left As Single = 1.0F
        Public Property Right As Single = 1.0F
        Public Property Top As Single = 1.0F
        Public Property Bottom As Single = 1.0F
    End Class

    ''' <summary>Paper size (inches, as designed in portrait), orientation and margins.</summary>
    Public Class PageSettings
        Public Property Orientation As PageOrientation = PageOrientation.Portrait
        Public ReadOnly Property Margins As New Margins()
        Public Property PaperHeight As Single = 11.0F
        Public Property PaperWidth As Single = 8.5F

        ''' <summary>Width of the sheet as printed (landscape turns the paper).</summary>
        Public ReadOnly Property PageWidth As Single
            Get
                Return If(Orientation = PageOrientation.Landscape, Math.Max(PaperWidth, PaperHeight), PaperWidth)
            End Get
        End Property

        Public ReadOnly Property PageHeight As Single
            Get
                Return If(Orientation = PageOrientation.Landscape, Math.Min(PaperWidth, PaperHeight), PaperHeight)
            End Get
        End Property
    End Class

    ''' <summary>One printed page: its size and the items drawn on it.</summary>
    Public Class Page
        Public Sub New(number As Integer, width As Single, height As Single)
            Me.Number = number
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Number As Integer
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Drawing

    Public Enum PageItemKind
        Text = 0
        Line = 1
    End Enum

    ''' <summary>A piece of text (one line of it) or a line, placed on a page.</summary>
    Public Class PageItem
        Public Property Kind As PageItemKind = PageItemKind.Text
        Public Property Text As String = ""
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property FontName As String = "Arial"
        Public Property FontSize As Single = 10.0F
        Public Property Bold As Boolean
        Public Property Alignment As TextAlignment = TextAlignment.Left
        ''' <summary>For a line: its end point (X, Y is its start) and weight in points.</summary>
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1.0F
        ''' <summary>A ReportInfo format, filled in when the page count is known.</summary>
        Friend Property Template As String
        Friend Property IsReportInfo As Boolean
    End Class

End Namespace
