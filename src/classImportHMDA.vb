Imports System.ComponentModel
Imports System.Threading

''' <summary>
''' Import of an HMDA data file (external or branch site) into a submission. ImportTS reads the
''' transmittal record on the UI thread; ImportLARs reads the LAR records on frmImportStatus's
''' worker. The shared manage* fields are the hand-off between the two threads and the results
''' frmImportStatus shows.
''' </summary>
Public Class classImportHMDA

    ''' <summary>Normal merges with the submission; Overwrite replaces it.</summary>
    Public Enum ImportStyle
        Normal = 0
        Overwrite = 1
    End Enum

    ''' <summary>What a LAR whose loan number is already in the submission does.</summary>
    Public Enum ImportDuplicateBehavior
        DecideAll = 0
        ReplaceAll = 1
        IgnoreAll = 2
    End Enum

    ''' <summary>Overall success of the import.</summary>
    Public Shared manageOutcome As Boolean
    ''' <summary>The user's Yes/No/Cancel answer to manageSMsgDuplicate.</summary>
    Public Shared manageDrDuplicate As DialogResult
    ''' <summary>The question about a duplicate LAR the worker asks (ReportProgress below 0).</summary>
    Public Shared manageSMsgDuplicate As String = ""
    ''' <summary>Released by the UI thread once manageDrDuplicate holds the answer.</summary>
    Public Shared manageSemlock As New SemaphoreSlim(0)
    Public Shared manageNumAdded As Integer
    Public Shared manageNumReplaced As Integer
    Public Shared manageNumIgnored As Integer

    ''' <summary>Reads the transmittal record and selects or creates the submission; False = cancelled or failed.</summary>
    Public Shared Function ImportTS(ByVal filePath As String, ByVal style As ImportStyle, ByVal duplicateBehavior As ImportDuplicateBehavior,
                                    ByVal branchImport As Boolean, ByVal auditTrail As Boolean) As Boolean
        Throw New NotImplementedException("issue 9")
    End Function

    ''' <summary>Reads the LAR records into the submission, reporting progress and asking about duplicates.</summary>
    Public Shared Function ImportLARs(ByVal filePath As String, ByVal style As ImportStyle, ByVal duplicateBehavior As ImportDuplicateBehavior,
                                      ByVal branchImport As Boolean, ByVal auditTrail As Boolean,
                                      ByVal bw As BackgroundWorker, ByVal e As DoWorkEventArgs) As Boolean
        Throw New NotImplementedException("issue 9")
    End Function

    ''' <summary>Prints the audit trail of the last import.</summary>
    Public Shared Sub PrintAuditTrail()
        Throw New NotImplementedException("issue 9")
    End Sub

End Class
