' Wraps a remote SOAP logging service as a client proxy. Each operation has a blocking method that
' passes its arguments to the inherited Invoke and, where the operation replies, casts the first
' result to String. Each also has a pair of Async overloads that start the same call without
' waiting. Completions come back through one lazily created callback per operation, which
' repackages the inherited completion data and raises that operation's Completed event. The
' constructor reads the endpoint from application settings, and the shadowed Url and
' UseDefaultCredentials properties share one flag that decides when default credentials are
' switched off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FlyTelnetLog
    
    ''' <summary>
    ''' The binding name and namespace here must match the service description, because the request
    ''' and response namespaces on every method below are resolved against it. DebuggerStepThrough
    ''' keeps the debugger from stepping into these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TelnetLogSoap", [Namespace]:="http://tempuri.org//TelnetLog")>  _
    Public Class TelnetLog
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these delegate fields is filled on the first asynchronous call of its operation
        ''' and then reused for every later call, so every call of one operation completes through
        ''' the same handler.
        ''' </summary>
        Private SetComputerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RecordLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LastLogDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReRecordLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RecieveLogFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RecordSuggestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDocumentXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has set UseDefaultCredentials through the shadowed property, or
        ''' when the constructor found a non-local endpoint. The Url setter reads it to decide
        ''' whether it may turn default credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter rather than the base property. Its
            ' local-endpoint check on the previous address then decides whether credentials are
            ' touched during construction.
            Me.Url = Global.DbTool.My.MySettings.Default.DbTool_FlyTelnetLog_TelnetLog
            ' A localhost endpoint on port 1024 or above gets default credentials automatically.
            ' Any other address leaves them as the base class has them and counts as an explicit
            ' choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the assignment above, because the shadowed
                ' UseDefaultCredentials setter forces the flag to true. Clearing it afterwards
                ' marks the credentials as chosen automatically, so a later move to a remote Url
                ' may switch them off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, so the explicit-choice flag stays
                    ' false and the automatic state is preserved.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment through this property, even one that leaves the value unchanged,
                ' counts as the caller's own choice and stops the Url setter from overriding it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event SetComputerInfoCompleted As SetComputerInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event RecordLogCompleted As RecordLogCompletedEventHandler
        
        '''<remarks/>
        Public Event LastLogDateCompleted As LastLogDateCompletedEventHandler
        
        '''<remarks/>
        Public Event ReRecordLogCompleted As ReRecordLogCompletedEventHandler
        
        '''<remarks/>
        Public Event RecieveLogFileCompleted As RecieveLogFileCompletedEventHandler
        
        '''<remarks/>
        Public Event RecordSuggestCompleted As RecordSuggestCompletedEventHandler
        
        '''<remarks/>
        Public Event VersionCompleted As VersionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDocumentXmlCompleted As GetDocumentXmlCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/SetComputerInfo", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetComputerInfo(ByVal as_Content As String, ByVal as_SoftCode As String, ByVal as_Version As String) As String
            ' Invoke finds this method by the name given and maps the array to its parameters by
            ' position. The string must therefore match the method name, and the array order must
            ' match the parameter list. Service faults and transport failures surface here as
            ' exceptions thrown by Invoke.
            Dim results() As Object = Me.Invoke("SetComputerInfo", New Object() {as_Content, as_SoftCode, as_Version})
            ' The reply holds a single return value, so element 0 is the whole result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetComputerInfoAsync(ByVal as_Content As String, ByVal as_SoftCode As String, ByVal as_Version As String)
            ' Passing Nothing as the user state means the call cannot later be told apart from
            ' others for cancellation.
            Me.SetComputerInfoAsync(as_Content, as_SoftCode, as_Version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetComputerInfoAsync(ByVal as_Content As String, ByVal as_SoftCode As String, ByVal as_Version As String, ByVal userState As Object)
            ' The delegate is created only once and reused, so repeated asynchronous calls do not
            ' allocate a new callback each time.
            If (Me.SetComputerInfoOperationCompleted Is Nothing) Then
                Me.SetComputerInfoOperationCompleted = AddressOf Me.OnSetComputerInfoOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, it calls the stored
            ' callback with an InvokeCompletedEventArgs that carries the given userState.
            Me.InvokeAsync("SetComputerInfo", New Object() {as_Content, as_SoftCode, as_Version}, Me.SetComputerInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetComputerInfoOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing while no handler is attached, so the
            ' completion data is simply dropped in that case.
            If (Not (Me.SetComputerInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancellation flag and user state are handed on
                ' unchanged. Handlers must check Error and Cancelled before reading any result.
                RaiseEvent SetComputerInfoCompleted(Me, New SetComputerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/RecordLog", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RecordLog(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal ai_Type As Short, ByVal as_Key As String, ByVal as_Content As String, ByVal as_Date As String)
            ' The returned array is ignored because this operation sends no value back. A failure
            ' still raises an exception from Invoke.
            Me.Invoke("RecordLog", New Object() {al_UserId, al_UsingId, ai_Type, as_Key, as_Content, as_Date})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecordLogAsync(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal ai_Type As Short, ByVal as_Key As String, ByVal as_Content As String, ByVal as_Date As String)
            Me.RecordLogAsync(al_UserId, al_UsingId, ai_Type, as_Key, as_Content, as_Date, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecordLogAsync(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal ai_Type As Short, ByVal as_Key As String, ByVal as_Content As String, ByVal as_Date As String, ByVal userState As Object)
            If (Me.RecordLogOperationCompleted Is Nothing) Then
                Me.RecordLogOperationCompleted = AddressOf Me.OnRecordLogOperationCompleted
            End If
            ' The argument order here must stay the same as in the blocking RecordLog, since both
            ' go through the same operation name.
            Me.InvokeAsync("RecordLog", New Object() {al_UserId, al_UsingId, ai_Type, as_Key, as_Content, as_Date}, Me.RecordLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecordLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.RecordLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, the plain AsyncCompletedEventArgs is enough. Only the
                ' error, the cancellation flag and the user state reach the handler.
                RaiseEvent RecordLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/LastLogDate", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LastLogDate(ByVal al_UserId As Integer, ByVal as_CurDate As String) As String
            ' The integer and string are sent in that order, and the single string in the reply
            ' becomes the return value.
            Dim results() As Object = Me.Invoke("LastLogDate", New Object() {al_UserId, as_CurDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LastLogDateAsync(ByVal al_UserId As Integer, ByVal as_CurDate As String)
            Me.LastLogDateAsync(al_UserId, as_CurDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LastLogDateAsync(ByVal al_UserId As Integer, ByVal as_CurDate As String, ByVal userState As Object)
            If (Me.LastLogDateOperationCompleted Is Nothing) Then
                Me.LastLogDateOperationCompleted = AddressOf Me.OnLastLogDateOperationCompleted
            End If
            ' The completion is reported through OnLastLogDateOperationCompleted, which wraps the
            ' results for LastLogDateCompleted.
            Me.InvokeAsync("LastLogDate", New Object() {al_UserId, as_CurDate}, Me.LastLogDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnLastLogDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.LastLogDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array goes into the typed argument class, which exposes the
                ' returned string to handlers.
                RaiseEvent LastLogDateCompleted(Me, New LastLogDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/ReRecordLog", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReRecordLog(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String)
            ' The XML payload is sent as an ordinary string parameter, so it is encoded as element
            ' text inside the SOAP body.
            Me.Invoke("ReRecordLog", New Object() {al_UserId, al_UsingId, as_XmlData})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReRecordLogAsync(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String)
            Me.ReRecordLogAsync(al_UserId, al_UsingId, as_XmlData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReRecordLogAsync(ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String, ByVal userState As Object)
            If (Me.ReRecordLogOperationCompleted Is Nothing) Then
                Me.ReRecordLogOperationCompleted = AddressOf Me.OnReRecordLogOperationCompleted
            End If
            Me.InvokeAsync("ReRecordLog", New Object() {al_UserId, al_UsingId, as_XmlData}, Me.ReRecordLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnReRecordLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReRecordLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the other void operations, a handler learns only whether the call failed
                ' or was cancelled.
                RaiseEvent ReRecordLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/RecieveLogFile", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RecieveLogFile(ByVal al_UserId As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ay_Byte() As Byte)
            ' The byte array is written into the request as base64 text, as the XmlElement
            ' attribute on the parameter requires. The whole array travels in one message.
            Me.Invoke("RecieveLogFile", New Object() {al_UserId, ay_Byte})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecieveLogFileAsync(ByVal al_UserId As Integer, ByVal ay_Byte() As Byte)
            Me.RecieveLogFileAsync(al_UserId, ay_Byte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecieveLogFileAsync(ByVal al_UserId As Integer, ByVal ay_Byte() As Byte, ByVal userState As Object)
            If (Me.RecieveLogFileOperationCompleted Is Nothing) Then
                Me.RecieveLogFileOperationCompleted = AddressOf Me.OnRecieveLogFileOperationCompleted
            End If
            ' The array reference is held by the pending call until the request is written, so the
            ' caller should not change its contents before completion.
            Me.InvokeAsync("RecieveLogFile", New Object() {al_UserId, ay_Byte}, Me.RecieveLogFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecieveLogFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.RecieveLogFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No reply data exists, so a handler learns only about failure or cancellation.
                RaiseEvent RecieveLogFileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/RecordSuggest", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RecordSuggest(ByVal al_SoftId As Integer, ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String)
            ' There are four arguments, and the two leading integers come before the user
            ' identifier. Callers of both this method and its Async form must keep that order.
            Me.Invoke("RecordSuggest", New Object() {al_SoftId, al_UserId, al_UsingId, as_XmlData})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecordSuggestAsync(ByVal al_SoftId As Integer, ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String)
            Me.RecordSuggestAsync(al_SoftId, al_UserId, al_UsingId, as_XmlData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecordSuggestAsync(ByVal al_SoftId As Integer, ByVal al_UserId As Integer, ByVal al_UsingId As Integer, ByVal as_XmlData As String, ByVal userState As Object)
            If (Me.RecordSuggestOperationCompleted Is Nothing) Then
                Me.RecordSuggestOperationCompleted = AddressOf Me.OnRecordSuggestOperationCompleted
            End If
            Me.InvokeAsync("RecordSuggest", New Object() {al_SoftId, al_UserId, al_UsingId, as_XmlData}, Me.RecordSuggestOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecordSuggestOperationCompleted(ByVal arg As Object)
            If (Not (Me.RecordSuggestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion carries no result, only error, cancellation and user state.
                RaiseEvent RecordSuggestCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/Version", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Version(ByVal as_SoftCode As String, ByVal as_Version As String) As String
            ' Two strings go out, and the single string that comes back is returned.
            Dim results() As Object = Me.Invoke("Version", New Object() {as_SoftCode, as_Version})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VersionAsync(ByVal as_SoftCode As String, ByVal as_Version As String)
            Me.VersionAsync(as_SoftCode, as_Version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VersionAsync(ByVal as_SoftCode As String, ByVal as_Version As String, ByVal userState As Object)
            If (Me.VersionOperationCompleted Is Nothing) Then
                Me.VersionOperationCompleted = AddressOf Me.OnVersionOperationCompleted
            End If
            Me.InvokeAsync("Version", New Object() {as_SoftCode, as_Version}, Me.VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed argument class wraps the results array so that handlers can read the
                ' returned string.
                RaiseEvent VersionCompleted(Me, New VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org//TelnetLog/GetDocumentXml", RequestNamespace:="http://tempuri.org//TelnetLog", ResponseNamespace:="http://tempuri.org//TelnetLog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentXml() As String
            ' New Object(-1) {} is an empty array, because this operation takes no parameters.
            ' Element 0 of the reply is its only return value.
            Dim results() As Object = Me.Invoke("GetDocumentXml", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDocumentXmlAsync()
            Me.GetDocumentXmlAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDocumentXmlAsync(ByVal userState As Object)
            If (Me.GetDocumentXmlOperationCompleted Is Nothing) Then
                Me.GetDocumentXmlOperationCompleted = AddressOf Me.OnGetDocumentXmlOperationCompleted
            End If
            ' The same empty argument array is used asynchronously, and the completion goes
            ' through OnGetDocumentXmlOperationCompleted.
            Me.InvokeAsync("GetDocumentXml", New Object(-1) {}, Me.GetDocumentXmlOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentXmlOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the returned string through the typed argument class, after
                ' first checking Error and Cancelled.
                RaiseEvent GetDocumentXmlCompleted(Me, New GetDocumentXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This cancels the pending asynchronous call started with this same userState. That
            ' call's completion event then reports Cancelled instead of a result.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input counts as not local, which also protects the Uri constructor
            ' below from those values.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw. That exception
            ' reaches whichever caller was setting Url or constructing the proxy.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
