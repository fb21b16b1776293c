' Wraps a remote SOAP service in a client object that exposes four operations: GetFileName,
' SendBlock taking a string, SendBlock taking a byte array (sent on the wire as SendBlock1), and
' Finished. Each operation has a blocking form and an asynchronous form. The blocking form calls
' Invoke and returns the first result as a String. The asynchronous form calls InvokeAsync and
' later raises a typed Completed event, whose args class rethrows any failure when Result is read.
' GetFileName returns a string, while the block calls and Finished each take a FileName along with
' the Key. The Url and UseDefaultCredentials properties share one flag, so credentials switched on
' for a local endpoint are dropped when the address moves elsewhere, unless the caller set them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace HmdaSubmitService
    
    ''' <summary>
    ''' Client proxy tied to the WeldeFenFileUploadSoap binding. The attributes put every SOAP
    ''' message in that binding's namespace, and DebuggerStepThrough makes the debugger step over
    ''' these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WeldeFenFileUploadSoap", [Namespace]:="http://www.ffiec.gov/")>  _
    Public Class WeldeFenFileUpload
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback delegates handed to InvokeAsync, one per operation. Each is created on the
        ''' first asynchronous call of its operation and then reused, so repeated calls do not build
        ''' a new delegate each time.
        ''' </summary>
        Private GetFileNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBlockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBlock1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private FinishedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the constructor starts
        ''' on a non-local address. Only while it is False can the Url setter switch default
        ''' credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Reads the endpoint from application settings. The assignment runs through the
            ' shadowed Url setter below, which checks it against the base class's current address
            ' before storing it.
            Me.Url = Global.HMDA.My.MySettings.Default.HMDA_HmdaSubmitService_WeldeFenFileUpload
            ' For a localhost endpoint on port 1024 or higher, such as localhost:8080, the current
            ' user's default credentials are sent and the flag stays False, so a later move to a
            ' remote URL clears them. Any other address leaves credentials as the base class has
            ' them and marks them explicit.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared with Shadows rather than Overrides, so this credential logic runs only when the
        ''' property is reached through a WeldeFenFileUpload reference. Setting Url through a
        ''' SoapHttpClientProtocol reference skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: after construction with localhost:8080 the flag is False. Assigning an
                ' address on another host then passes all three tests, and default credentials are
                ' turned off before the new URL is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, not the shadowed one, so the explicit
                    ' flag stays False and the user's choice is not faked.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check reads the old address from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment marks the choice as explicit, even one that repeats the current
                ' value, so later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetFileNameCompleted As GetFileNameCompletedEventHandler
        
        '''<remarks/>
        Public Event SendBlockCompleted As SendBlockCompletedEventHandler
        
        '''<remarks/>
        Public Event SendBlock1Completed As SendBlock1CompletedEventHandler
        
        '''<remarks/>
        Public Event FinishedCompleted As FinishedCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/GetFileName", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFileName(ByVal Key As String, ByVal Application As Short, ByVal RespondentID As String, ByVal AgencyCode As String, ByVal ActivityYear As Short, ByVal Name As String, ByVal FedTaxID As String, ByVal OverrideName As Boolean) As String
            ' Arguments are packed positionally in declared parameter order and written as child
            ' elements of the wrapped request. results(0) is the response's return value.
            Dim results() As Object = Me.Invoke("GetFileName", New Object() {Key, Application, RespondentID, AgencyCode, ActivityYear, Name, FedTaxID, OverrideName})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFileNameAsync(ByVal Key As String, ByVal Application As Short, ByVal RespondentID As String, ByVal AgencyCode As String, ByVal ActivityYear As Short, ByVal Name As String, ByVal FedTaxID As String, ByVal OverrideName As Boolean)
            ' Passes Nothing as userState, so the completion event's UserState is Nothing and
            ' handlers cannot tell this call apart from others by its state.
            Me.GetFileNameAsync(Key, Application, RespondentID, AgencyCode, ActivityYear, Name, FedTaxID, OverrideName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFileNameAsync(ByVal Key As String, ByVal Application As Short, ByVal RespondentID As String, ByVal AgencyCode As String, ByVal ActivityYear As Short, ByVal Name As String, ByVal FedTaxID As String, ByVal OverrideName As Boolean, ByVal userState As Object)
            ' Created lazily on the first asynchronous GetFileName call and kept for later ones.
            If (Me.GetFileNameOperationCompleted Is Nothing) Then
                Me.GetFileNameOperationCompleted = AddressOf Me.OnGetFileNameOperationCompleted
            End If
            ' Returns at once. When the response arrives, OnGetFileNameOperationCompleted receives
            ' an InvokeCompletedEventArgs carrying the same userState.
            Me.InvokeAsync("GetFileName", New Object() {Key, Application, RespondentID, AgencyCode, ActivityYear, Name, FedTaxID, OverrideName}, Me.GetFileNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion argument into GetFileNameCompletedEventArgs. When no
        ''' handler is attached nothing is raised, so the result or error of an unobserved call is
        ''' dropped.
        ''' </summary>
        Private Sub OnGetFileNameOperationCompleted(ByVal arg As Object)
            ' GetFileNameCompletedEvent is the hidden backing field Visual Basic creates for the
            ' GetFileNameCompleted event.
            If (Not (Me.GetFileNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFileNameCompleted(Me, New GetFileNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/Base64String", RequestElementName:="Base64String", RequestNamespace:="http://www.ffiec.gov/", ResponseElementName:="Base64StringResponse", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendBlock(ByVal Key As String, ByVal FileName As String, ByVal String64 As String) As <System.Xml.Serialization.XmlElementAttribute("Base64StringResult")> String
            ' The string overload goes out as the Base64String message and its reply is read from
            ' Base64StringResult, as the attributes above set. String64 is sent as text exactly as
            ' given, and no encoding happens here.
            Dim results() As Object = Me.Invoke("SendBlock", New Object() {Key, FileName, String64})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendBlockAsync(ByVal Key As String, ByVal FileName As String, ByVal String64 As String)
            Me.SendBlockAsync(Key, FileName, String64, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendBlockAsync(ByVal Key As String, ByVal FileName As String, ByVal String64 As String, ByVal userState As Object)
            If (Me.SendBlockOperationCompleted Is Nothing) Then
                Me.SendBlockOperationCompleted = AddressOf Me.OnSendBlockOperationCompleted
            End If
            ' Completion is routed to OnSendBlockOperationCompleted, which raises
            ' SendBlockCompleted.
            Me.InvokeAsync("SendBlock", New Object() {Key, FileName, String64}, Me.SendBlockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same conversion as the GetFileName handler, producing SendBlockCompletedEventArgs only
        ''' when someone is listening.
        ''' </summary>
        Private Sub OnSendBlockOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendBlockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendBlockCompleted(Me, New SendBlockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/CompressedBlock", RequestElementName:="CompressedBlock", RequestNamespace:="http://www.ffiec.gov/", ResponseElementName:="CompressedBlockResponse", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="SendBlock1")>  _
        Public Function SendBlock(ByVal Key As String, ByVal FileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal CompressedBlock() As Byte) As <System.Xml.Serialization.XmlElementAttribute("CompressedBlockResult")> String
            ' Both overloads are named SendBlock in code, so Invoke is given SendBlock1, the
            ' message name from WebMethodAttribute, to select this one. The base64Binary data type
            ' makes the XML serializer encode the bytes into the CompressedBlock element.
            Dim results() As Object = Me.Invoke("SendBlock1", New Object() {Key, FileName, CompressedBlock})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendBlock1Async(ByVal Key As String, ByVal FileName As String, ByVal CompressedBlock() As Byte)
            ' Completion of this call raises SendBlock1Completed, not SendBlockCompleted, so
            ' listeners for the byte-array upload must subscribe to that event.
            Me.SendBlock1Async(Key, FileName, CompressedBlock, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendBlock1Async(ByVal Key As String, ByVal FileName As String, ByVal CompressedBlock() As Byte, ByVal userState As Object)
            If (Me.SendBlock1OperationCompleted Is Nothing) Then
                Me.SendBlock1OperationCompleted = AddressOf Me.OnSendBlock1OperationCompleted
            End If
            Me.InvokeAsync("SendBlock1", New Object() {Key, FileName, CompressedBlock}, Me.SendBlock1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds SendBlock1CompletedEventArgs from the untyped argument, skipped when no handler
        ''' is attached.
        ''' </summary>
        Private Sub OnSendBlock1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendBlock1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendBlock1Completed(Me, New SendBlock1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/Finished", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Finished(ByVal Key As String, ByVal FileName As String) As String
            ' Sends only Key and FileName. The returned string is read from the first result like
            ' the other operations.
            Dim results() As Object = Me.Invoke("Finished", New Object() {Key, FileName})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FinishedAsync(ByVal Key As String, ByVal FileName As String)
            Me.FinishedAsync(Key, FileName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FinishedAsync(ByVal Key As String, ByVal FileName As String, ByVal userState As Object)
            If (Me.FinishedOperationCompleted Is Nothing) Then
                Me.FinishedOperationCompleted = AddressOf Me.OnFinishedOperationCompleted
            End If
            ' Completion is routed to OnFinishedOperationCompleted, which raises
            ' FinishedCompleted.
            Me.InvokeAsync("Finished", New Object() {Key, FileName}, Me.FinishedOperationCompleted, userState)
        End Sub
        
        Private Sub OnFinishedOperationCompleted(ByVal arg As Object)
            If (Not (Me.FinishedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FinishedCompleted(Me, New FinishedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending call started with the same
            ' userState object. Calls started through the overloads without userState passed
            ' Nothing.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for the host localhost, compared case-insensitively, on port 1024 or
        ''' above. localhost:8080 gives True; localhost on default port 80 gives False; a null or
        ''' empty string gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw, and that exception
            ' would surface from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFileNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the completed call. Index 0 is the operation's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, here the completion handler, builds these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws instead of returning when the call failed or was cancelled. With Error
                ' set it throws a TargetInvocationException wrapping that error, and when
                ' cancelled an InvalidOperationException, so handlers should check Error and
                ' Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendBlockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a SendBlock call; index 0 holds the Base64StringResult value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as GetFileNameCompletedEventArgs.Result: read Error or Cancelled
                ' before touching this.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendBlock1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a SendBlock1 call; index 0 holds the CompressedBlockResult value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a failure or cancellation of the byte-array upload before any result is
                ' read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FinishedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a Finished call; index 0 holds its return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation, just like the other Result properties.
                Me.RaiseExceptionIfNecessary
                ' The cast yields Nothing if the service returned a null result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub GetFileNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub SendBlockCompletedEventHandler(ByVal sender As Object, ByVal e As SendBlockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub SendBlock1CompletedEventHandler(ByVal sender As Object, ByVal e As SendBlock1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub FinishedCompletedEventHandler(ByVal sender As Object, ByVal e As FinishedCompletedEventArgs)
    
End Namespace
