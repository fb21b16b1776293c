Imports System.ComponentModel

''' <summary>
''' Export of the open submission: to the regulator (postal .ENC, e-mail .enc, web), for other
''' purposes and to the home office. Export checks the transmittal and the target and shows the
''' progress form; exportProc writes the file on the progress form's worker.
''' exType: 1 postal, 2 e-mail, 3 other purposes, 4 home office, 5 web.
''' exTo (other purposes): 1 standard, 2 ASCII delimited, 3 public file, 4 action-taken date; -1 otherwise.
''' </summary>
Public Class classExportHMDA

    ''' <summary>True when the calling dialog may close.</summary>
    Public Shared Function Export(ByVal exTo As Integer, ByVal filePath As String, ByVal exType As Integer,
                                  ByVal fldSep As String, ByVal txtDelim As String, ByVal incTransmittal As Boolean) As Boolean
        Throw New NotImplementedException("issue 8")
    End Function

    ''' <summary>Writes the export file, reporting progress 0..100 and honouring cancellation.</summary>
    Public Shared Sub exportProc(ByVal exTo As Integer, ByVal filePath As String, ByVal exType As Integer,
                                 ByVal fldSep As String, ByVal txtDelim As String, ByVal incTransmittal As Boolean,
                                 ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        Throw New NotImplementedException("issue 8")
    End Sub

End Class
