Imports System.IO.Compression
Imports System.Security

' Stand-in for the regulator's filing web site on 127.0.0.1.
''' <summary>
''' The filing service: GET /files/name sends a file of the folder; a POST is a SOAP 1.1 call of
''' the web submission (GetFileName, CompressedBlock, Finished; namespace http://www.ffiec.gov/)
''' whose result is a small XML document (Success, Message, Code, and Filename) sent as text.
''' GetFileName checks the institution against panel.txt in the folder (lines "RID,agency,taxID"):
''' 118 when it is not on the panel, 119 when the tax ID differs. Each block, after its 4-byte
''' length, is a GZip stream appended to the named file in the folder.
''' </summary>
Public Class Server

    Private Const Ns As String = "http://www.ffiec.gov/"
    Private ReadOnly listener As New HttpListener
    Private ReadOnly folder As String
    Public ReadOnly Prefix As String

    Public Sub New(ByVal port As Integer, ByVal folder As String)
        Me.folder = folder
        Prefix = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(Prefix)
    End Sub

    ''' <summary>Starts answering requests on a background thread.</summary>
    Public Sub Start()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString)
                Send(context.Response, 500, "text/plain", ex.Message)
            End Try
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        If request.HttpMethod = "GET" Then
            Dim name As String = Path.GetFileName(Uri.UnescapeDataString(request.Url.AbsolutePath))
            Dim file As String = Path.Combine(folder, name)
            If request.Url.AbsolutePath.StartsWith("/files/") AndAlso IO.File.Exists(file) Then
                Send(context.Response, 200, "application/octet-stream", IO.File.ReadAllBytes(file))
            Else
                Send(context.Response, 404, "text/plain", "Not found")
            End If
            Return
        End If

        Dim soap As New XmlDocument
        Using reader As New StreamReader(request.InputStream)
            soap.LoadXml(reader.ReadToEnd)
        End Using
        Dim call_ As XmlElement = soap.DocumentElement.ChildNodes.OfType(Of XmlElement).First(Function(n) n.LocalName = "Body").ChildNodes.OfType(Of XmlElement).First
        Dim arg = Function(name As String) call_.Item(name, Ns).InnerText
        Dim answer As String
        Select Case call_.LocalName
            Case "GetFileName"
                answer = GetFileName(arg("RespondentID").Trim, arg("AgencyCode").Trim, arg("FedTaxID").Trim)
            Case "CompressedBlock"
                Dim block As Byte() = Convert.FromBase64String(arg("CompressedBlock"))
                Using zip As New GZipStream(New MemoryStream(block, 4, block.Length - 4), CompressionMode.Decompress),
                      target As New FileStream(InFolder(arg("FileName")), FileMode.Append)
                    zip.CopyTo(target)
                End Using
                answer = Reply(True, "Block received.", "100")
            Case "Finished"
                Dim file As New FileInfo(InFolder(arg("FileName")))
                answer = Reply(True, "Your submission " & file.Name & " (" & file.Length & " bytes) was received.", "100")
            Case Else
                Send(context.Response, 500, "text/xml; charset=utf-8",
                     "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>Unknown operation " &
                     SecurityElement.Escape(call_.LocalName) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>")
                Return
        End Select
        Dim op As String = call_.LocalName
        Send(context.Response, 200, "text/xml; charset=utf-8",
             "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><" &
             op & "Response xmlns=""" & Ns & """><" & op & "Result>" & SecurityElement.Escape(answer) & "</" & op & "Result></" & op & "Response></soap:Body></soap:Envelope>")
    End Sub

    ''' <summary>Checks the institution against the panel and starts its file (H + RID + .dat).</summary>
    Private Function GetFileName(ByVal rid As String, ByVal agency As String, ByVal taxID As String) As String
        Dim panelFile As String = Path.Combine(folder, "panel.txt")
        Dim panel As String() = If(IO.File.Exists(panelFile), IO.File.ReadAllLines(panelFile), New String() {})
        Dim entry As String() = panel.Select(Function(l) l.Split(","c).Select(Function(f) f.Trim).ToArray).
            FirstOrDefault(Function(f) f.Length >= 3 AndAlso f(0) = rid AndAlso f(1) = agency)
        If entry Is Nothing Then Return Reply(False, "Respondent " & rid & " (agency " & agency & ") is not on the HMDA panel.", "118")
        If entry(2) <> taxID Then Return Reply(False, "Tax ID " & taxID & " does not match the panel.", "119")
        Dim name As String = "H" & rid & ".dat"
        IO.File.WriteAllBytes(InFolder(name), New Byte() {})
        Return Reply(True, "Ready to receive " & name & ".", "100", name)
    End Function

    Private Function InFolder(ByVal fileName As String) As String
        Return Path.Combine(folder, Path.GetFileName(fileName))
    End Function

    Private Shared Function Reply(ByVal success As Boolean, ByVal message As String, ByVal code As String, Optional ByVal fileName As String = Nothing) As String
        Return "<R><Success>" & success.ToString & "</Success>" &
            If(fileName Is Nothing, "", "<Filename>" & SecurityElement.Escape(fileName) & "</Filename>") &
            "<Message>" & SecurityElement.Escape(message) & "</Message><Code>" & code & "</Code></R>"
    End Function

    Private Shared Sub Send(ByVal response As HttpListenerResponse, ByVal status As Integer, ByVal contentType As String, ByVal body As Object)
        Dim bytes As Byte() = If(TypeOf body Is String, Text.Encoding.UTF8.GetBytes(CStr(body)), CType(body, Byte()))
        response.StatusCode = status
        response.ContentType = contentType
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.Close()
    End Sub

End Class
