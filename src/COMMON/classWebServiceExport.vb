Imports System.IO
Imports System.ComponentModel

Namespace Global.COMMON

    ''' <summary>
    ''' Upload of an export file to the filing service, block by block. A derived class talks to
    ''' the service: GetInstData reads the institution from the file, Open starts the upload (and
    ''' sets filename), SendBlock sends buffer, Close sends the last buffer and ends the upload,
    ''' Cancel reports a cancelled upload.
    ''' </summary>
    Public MustInherit Class classWebServiceExport

        ''' <summary>Outcome of a step: success, the service's message and its code.</summary>
        Public Class ExportResult
            Public success As Boolean
            Public message As String = ""
            Public code As String = ""
        End Class

        ''' <summary>Size of the blocks the file is sent in.</summary>
        Protected Const BlockSize As Integer = 32768

        Protected rid As String = ""
        Protected agency As String = ""
        Protected year As Integer
        Protected taxID As String = ""
        Protected name As String = ""
        ''' <summary>Name the service gave the upload.</summary>
        Protected filename As String = ""
        ''' <summary>The block to send: exactly the bytes read.</summary>
        Protected buffer As Byte() = New Byte() {}
        ''' <summary>The export file being sent.</summary>
        Protected datFilePath As String = ""

        Protected MustOverride Function GetInstData() As ExportResult
        Protected MustOverride Function Open() As ExportResult
        Protected MustOverride Function SendBlock() As ExportResult
        Protected MustOverride Function Close() As ExportResult
        Protected MustOverride Function Cancel() As ExportResult

        ''' <summary>
        ''' Sends the file. Progress on worker: 20 once connected, 21 to 99 while blocks go out,
        ''' 100 when done. Returns the first failed step's result, Cancel() when the worker is
        ''' cancelled, else Close's result.
        ''' </summary>
        Public Function Export(ByVal filePath As String, ByVal worker As BackgroundWorker) As ExportResult
            datFilePath = filePath
            Dim result As ExportResult = GetInstData()
            If Not result.success Then
                Return result
            End If
            If worker.CancellationPending Then
                Return Cancel()
            End If

            result = Open()
            If Not result.success Then
                Return result
            End If
            worker.ReportProgress(20)

            Using fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
                Dim total As Long = fs.Length
                Dim done As Long = 0
                Do
                    If worker.CancellationPending Then
                        Return Cancel()
                    End If
                    Dim block(BlockSize - 1) As Byte
                    Dim count As Integer = fs.Read(block, 0, BlockSize)
                    ReDim Preserve block(count - 1)
                    buffer = block
                    done += count
                    ' The last block stays in buffer: Close sends it.
                    If done >= total OrElse count = 0 Then
                        Exit Do
                    End If
                    result = SendBlock()
                    If Not result.success Then
                        Return result
                    End If
                    worker.ReportProgress(21 + CInt(78 * done \ total))
                Loop
            End Using

            If worker.CancellationPending Then
                Return Cancel()
            End If
            result = Close()
            If Not result.success Then
                Return result
            End If
            worker.ReportProgress(100)
            Return result
        End Function

    End Class
End Namespace
