' Uploads an export file to a web upload service in stages, reading each service reply as XML
' whose first element holds Success, Message and Code nodes. GetInstData must run first: it fills
' the inherited rid, agency, year, taxID and name fields that Open sends to get a filename.
' SendBlock and Close then send the inherited buffer, gzip-compressed and length-prefixed, under
' that filename. Close also asks the service to finish the file, while Cancel answers locally
' without calling the service.
Imports System.IO
Imports System.Xml
Imports System.IO.Compression

Public Class classWebServiceExport
    Inherits COMMON.classWebServiceExport

    Protected ws As New HmdaSubmitService.WeldeFenFileUpload()
    Protected Shared ReadOnly [override] As Boolean = True
    Protected Shared ReadOnly key As String = "YOUR_SERVICE_KEY"
    Protected Shared ReadOnly app As Short = 0

    Protected Overrides Function Open() As ExportResult
        Dim result As New ExportResult
        Dim s As String
        Dim xml As New XmlDocument

        ' The filename field is set only when the reply reports success, so SendBlock and Close
        ' need a successful Open first.
        s = ws.GetFileName(key, app, rid, agency, CShort(year), name, taxID, [override])
        xml.LoadXml(s)

        ' Only the exact text "True" counts as success; any other value, including "true", is
        ' reported as failure.
        If xml.FirstChild.SelectSingleNode("Success").InnerText = "True" Then
            filename = xml.FirstChild.SelectSingleNode("Filename").InnerText
            result.success = True
        Else
            result.success = False
        End If
        result.message = xml.FirstChild.SelectSingleNode("Message").InnerText
        result.code = xml.FirstChild.SelectSingleNode("Code").InnerText

        Return result

    End Function

    Protected Overrides Function SendBlock() As ExportResult
        Dim result As New ExportResult
        Dim s As String
        Dim xml As New XmlDocument

        s = ws.SendBlock(key, filename, Compress(buffer))
        xml.LoadXml(s)

        If xml.FirstChild.SelectSingleNode("Success").InnerText = "True" Then
            result.success = True
        Else
            result.success = False
        End If
        result.message = xml.FirstChild.SelectSingleNode("Message").InnerText
        result.code = xml.FirstChild.SelectSingleNode("Code").InnerText

        Return result

    End Function

    Protected Overrides Function Close() As ExportResult
        Dim result As New ExportResult
        Dim s As String
        Dim xml As New XmlDocument

        ' The remaining buffer goes out first, and Finished is not called if this send fails.
        s = ws.SendBlock(key, filename, Compress(buffer))
        xml.LoadXml(s)

        If xml.FirstChild.SelectSingleNode("Success").InnerText = "True" Then
            result.success = True
        Else
            result.success = False
            result.message = xml.FirstChild.SelectSingleNode("Message").InnerText
            result.code = xml.FirstChild.SelectSingleNode("Code").InnerText
            Return result
        End If

        s = ws.Finished(key, filename)
        xml.LoadXml(s)

        If xml.FirstChild.SelectSingleNode("Success").InnerText = "True" Then
            result.success = True
        Else
            result.success = False
        End If
        result.message = xml.FirstChild.SelectSingleNode("Message").InnerText
        result.code = xml.FirstChild.SelectSingleNode("Code").InnerText

        Return result

    End Function

    Protected Overrides Function Cancel() As ExportResult
        Dim result As New ExportResult
        result.success = True
        result.message = "CANCEL"
        ' No service call is made, so the reply's result is fixed here.
        result.code = "203"
        Return result
    End Function

    Protected Overrides Function GetInstData() As ExportResult
        ' Only the first line of the file is read, and it must be at least 76 characters long
        ' because it is cut at fixed zero-based offsets.
        Dim datFile As New FileStream(datFilePath, FileMode.Open, System.IO.FileAccess.Read)
        Dim reader As New StreamReader(datFile)
        Dim s As String = reader.ReadLine
        reader.Close()
        rid = s.Substring(1, 10)
        agency = s.Substring(11, 1)
        Dim y As String = s.Substring(25, 4)
        ' If the four year characters are not numeric, TryParse sets year to 0.
        Int32.TryParse(y, year)
        taxID = s.Substring(29, 10)
        name = s.Substring(46, 30)
        Return New ExportResult() With {.success = True, .message = "GetInstData.", .code = ""}
    End Function

    Private Function Compress(ByVal argBuffer As Byte()) As Byte()
        Dim memStream As New MemoryStream()
        ' The True argument leaves memStream open, so closing compStream writes the gzip footer
        ' while the bytes can still be read back.
        Dim compStream As New GZipStream(memStream, CompressionMode.Compress, True)
        compStream.Write(argBuffer, 0, argBuffer.Length)
        compStream.Close()
        memStream.Position = 0

        Dim compBuffer As New MemoryStream()
        Dim compressedBytes As Byte() = New Byte(CInt(memStream.Length - 1)) {}
        memStream.Read(compressedBytes, 0, compressedBytes.Length)

        ' VB array bounds are upper indexes, so this holds compressedBytes.Length + 4 bytes.
        Dim newArray As Byte() = New Byte(compressedBytes.Length + 3) {}

        System.Buffer.BlockCopy(compressedBytes, 0, newArray, 4, compressedBytes.Length)

        ' The result is the 4-byte uncompressed length, in the machine's byte order, followed by
        ' the gzip data. For example, a 1000-byte buffer that compresses to 300 bytes yields 304
        ' bytes whose first four encode 1000.
        System.Buffer.BlockCopy(BitConverter.GetBytes(argBuffer.Length), 0, newArray, 0, 4)

        Return newArray
    End Function

End Class
