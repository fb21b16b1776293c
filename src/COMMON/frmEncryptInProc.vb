Namespace Global.COMMON

    ''' <summary>
    ''' Shown modally after an export: encrypts the plain export file SetsFilePath (export type
    ''' SetiExType, program DES) into the file the export is for.
    ''' The encryption itself belongs to issue 8: until then the dialog only closes again.
    ''' </summary>
    Public Class frmEncryptInProc

        Private iExType As Integer = -1
        Private sFilePath As String = ""
        Private sDES As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

        Public WriteOnly Property SetiExType() As Integer
            Set(ByVal value As Integer)
                iExType = value
            End Set
        End Property

        Public WriteOnly Property SetsFilePath() As String
            Set(ByVal value As String)
                sFilePath = value
            End Set
        End Property

        Public WriteOnly Property DES() As String
            Set(ByVal value As String)
                sDES = value
            End Set
        End Property

        Private Sub frmEncryptInProc_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' Issue 8: encrypt sFilePath here.
            Me.Close()
        End Sub

    End Class
End Namespace
