Imports System.IO
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ' The transmittal sheet of a submission: saving the sheet of the open submission and creating
    ' the database of a new one (frmTransmittal).
    Partial Public Class classSubmission

        ''' <summary>Stores the transmittal sheet of the open submission in its database.</summary>
        Public Sub SaveCurrentTS()
            StoreTransmittal(mFilename, mTransmittal)
        End Sub

        ''' <summary>
        ''' Creates the database of a new submission: copies data/template.sdf to
        ''' data/RID-Agency-Year.sdf and stores the sheet ts in it. Returns the submission's name,
        ''' which Load opens. Throws when that database exists already.
        ''' </summary>
        Public Shared Function CreateSubmission(ByVal ts As classTransmittal) As String
            Dim name As String = ts.RID & "-" & ts.agencyCode & "-" & ts.year
            Dim file As String = Path.Combine(classDESApp.DataDir, name & ".sdf")
            IO.File.Copy(Path.Combine(classDESApp.DataDir, "template.sdf"), file)
            StoreTransmittal(file, ts)
            Return name
        End Function

        ''' <summary>Replaces the one row of the Transmittal table of the database file with ts.</summary>
        Private Shared Sub StoreTransmittal(ByVal file As String, ByVal ts As classTransmittal)
            Using cn As New SqlCeConnection("Data Source=" & file & ";Max Database Size = 4000;")
                cn.Open()
                Dim cmd As New SqlCeCommand("Delete from Transmittal", cn)
                cmd.ExecuteNonQuery()
                Dim columns As New List(Of String)
                Dim lstMarks As New List(Of String)
                cmd = New SqlCeCommand("", cn)
                For i As Integer = 0 To TransmittalColumns.GetUpperBound(0)
                    columns.Add(TransmittalColumns(i, 0))
                    lstMarks.Add("?")
                    cmd.Parameters.AddWithValue(TransmittalColumns(i, 0), GetType(classTransmittal).GetField(TransmittalColumns(i, 1)).GetValue(ts))
                Next
                cmd.CommandText = "Insert into Transmittal (" & String.Join(", ", columns) & ") values (" & _
                    String.Join(", ", lstMarks) & ")"
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class
End Namespace
