Imports System.IO

Namespace Global.COMMON

    ''' <summary>
    ''' The state of the running program: the open submission, the mode of the entry screens and
    ''' the configuration options.
    ''' </summary>
    Partial Public Class classDESApp

        ''' <summary>What the entry screens are doing. Edit and update are one mode.</summary>
        Public Enum UserMode
            Add = 0
            Edit = 1
            Update = 1
            Delete = 2
            ModeAddSubmission = 3
        End Enum

        Public Shared submission As classSubmission

        ' The configuration options saved by frmConfigOptions apply from the start.
        Shared Sub New()
            LoadOptions()
        End Sub

        Public Shared mode As UserMode
        Public Shared subChanged As Boolean

        ''' <summary>The activity year the program is for.</summary>
        Public Shared validYears As String = "2016"
        Public Shared intQuarter As Integer = 0

        ' Configuration options (frmConfigOptions): branch mode and its loan number prefix,
        ' auto-tab, location names, and the automatic backup setting ("NB" = no backup).
        Public Shared blnBranch As Boolean
        Public Shared strBranchPrefix As String = ""
        Public Shared blnAutoTab As Boolean = True
        Public Shared blnDispLocNames As Boolean = True
        Public Shared strAutoBack As String = "AB"

        ''' <summary>Folders of the program, each ending with a separator.</summary>
        Public Shared ReadOnly Property strAutobackDir As String
            Get
                Return Folder("Autobackup")
            End Get
        End Property

        Public Shared ReadOnly Property strImExDir As String
            Get
                Return Folder("ImportExport")
            End Get
        End Property

        Public Shared ReadOnly Property strEncSubDir As String
            Get
                Return Folder("EncryptedSubmissions")
            End Get
        End Property

        ''' <summary>The folder of the databases: data/ under the working folder.</summary>
        Friend Shared ReadOnly Property DataDir As String
            Get
                Return Path.Combine(Environment.CurrentDirectory, "data")
            End Get
        End Property

        Private Shared Function Folder(ByVal name As String) As String
            Dim dir As String = Path.Combine(Environment.CurrentDirectory, name)
            ' one chosen in the configuration options (classDESApp.Options) comes first
            If Folders.ContainsKey(name) AndAlso Folders(name) <> "" Then dir = Folders(name).TrimEnd(Path.DirectorySeparatorChar)
            ' One that can't be made (such as a path under a file) is left for its user to refuse.
            Try
                Directory.CreateDirectory(dir)
            Catch ex As Exception
            End Try
            Return dir & Path.DirectorySeparatorChar
        End Function

        ''' <summary>
        ''' Names of the submissions (RID-Agency-Year) in data/, without the program's own databases
        ''' (template, CENSUS, SecuritiesTable).
        ''' </summary>
        Public Shared Function GetSubmissionList() As List(Of String)
            Dim names As New List(Of String)
            If Directory.Exists(DataDir) Then
                For Each f As String In Directory.GetFiles(DataDir, "*.sdf")
                    Dim name As String = Path.GetFileNameWithoutExtension(f)
                    If Not {"template", "CENSUS", "SecuritiesTable"}.Contains(name) Then names.Add(name)
                Next
            End If
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Return names
        End Function

    End Class
End Namespace
