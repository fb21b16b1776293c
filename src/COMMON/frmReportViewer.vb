Namespace Global.COMMON

    ''' <summary>
    ''' Shows a report: set rpt (it need not have run) and ShowDialog. The report is run each time
    ''' the form is shown, so one instance can show several reports in turn.
    ''' </summary>
    Public Class frmReportViewer

        Private mRpt As GrapeCity.ActiveReports.SectionReport

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>The report to show.</summary>
        Public Property rpt As GrapeCity.ActiveReports.SectionReport
            Get
                Return mRpt
            End Get
            Set(ByVal value As GrapeCity.ActiveReports.SectionReport)
                mRpt = value
            End Set
        End Property

        ' VisibleChanged, not Load or Shown: those come only the first time the instance is shown.
        Private Sub frmReportViewer_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Me.Visible AndAlso mRpt IsNot Nothing Then
                Cursor.Current = Cursors.WaitCursor
                mRpt.Run()
                Viewer1.LoadDocument(mRpt.Document)
                Cursor.Current = Cursors.Default
            End If
        End Sub

    End Class
End Namespace
