' Exposes a remote SOAP workflow service as a client object: each remote operation has a blocking
' method that calls Invoke and casts the first result slot, plus two Async overloads that start
' InvokeAsync and later raise a matching Completed event through a private handler. Every call
' posts to whatever Url holds at the moment of the call. The constructor and the shadowed Url and
' UseDefaultCredentials properties share one flag. The flag records whether default credentials
' were chosen by the caller or were switched on automatically for a localhost address on a high
' port. A call started with a given userState is reported back with that state in its event
' arguments, and the same state is what CancelAsync takes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace nistws

    ''' <summary>
    ''' The binding name and namespace here, together with the per-method SoapDocumentMethod
    ''' attributes, fix the XML the service receives, so they must match the service's description.
    ''' XmlInclude of Object() lets an object array be written where a value is declared only as
    ''' Object, as can happen inside StartWorkflowProcess params. DebuggerStepThrough makes the
    ''' debugger step over these members unless a breakpoint is set inside them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SolteDorServiceSoap", [Namespace]:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class SolteDorService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each SendOrPostCallback field below starts as Nothing and is filled on the first Async
        ''' call of its operation, then reused for every later call. InvokeAsync posts the
        ''' completion through it to the synchronization context captured when the call began, so in
        ''' a UI application the On...Completed handler runs on the thread that started the call.
        ''' </summary>
        Private SuccessCompleteOperationOperationCompleted As System.Threading.SendOrPostCallback

        Private ErrorCompleteOperationOperationCompleted As System.Threading.SendOrPostCallback

        Private StartWorkflowProcessOperationCompleted As System.Threading.SendOrPostCallback

        Private GetActiveOperationsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetActiveUsersOperationCompleted As System.Threading.SendOrPostCallback

        Private GetActivePermissionsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetWorkflowDefinitionsOperationCompleted As System.Threading.SendOrPostCallback

        Private SaveWorkflowDefinitionOperationCompleted As System.Threading.SendOrPostCallback

        Private GetWorkflowDefinitionByIDOperationCompleted As System.Threading.SendOrPostCallback

        Private PutUserListOperationCompleted As System.Threading.SendOrPostCallback

        Private PutPermissionListOperationCompleted As System.Threading.SendOrPostCallback

        Private GetUserWFDOperationCompleted As System.Threading.SendOrPostCallback

        Private GetUserWFOperationCompleted As System.Threading.SendOrPostCallback

        Private GetPermissionWFDOperationCompleted As System.Threading.SendOrPostCallback

        Private GetPermissionWFOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This flag is False only while credentials were turned on automatically by the
        ''' constructor for a local address. Any write through the public UseDefaultCredentials
        ''' setter makes it True, and from then on the Url setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The base constructor runs first, so Url already holds its starting value when it is
        ''' tested. A localhost address on port 1024 or higher enables default credentials and
        ''' clears the flag. Any other value, including Nothing, sets the flag True, so later Url
        ''' changes never switch credentials off.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which sets the flag True as a side
                ' effect. The next line must come after it to put the flag back to False;
                ' otherwise the Url setter would treat the automatic choice as the caller's.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' The getter passes straight through. The setter may turn default credentials off before
        ''' it stores the new address.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' All three tests read the old address in MyBase.Url, so they run before it is
                ' replaced. Example: moving from a localhost address on port 8080 (flag False) to
                ' a remote host on port 80 makes all three tests true, and credentials go off.
                ' Moving instead to localhost on port 9000 fails the third test, and credentials
                ' stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the flag stays False. Assigning
                    ' through Me.UseDefaultCredentials would mark the choice as explicit and stop
                    ' later Url changes from clearing it again.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                ' Any write, even of the value already held, marks the choice as the caller's from
                ' here on.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' These events fire only when an Async call completes. A handler must be attached before
        ''' the completion is posted, because each private handler drops the outcome when nothing is
        ''' attached. Server faults and transport errors reach handlers through the Error value
        ''' passed into the event arguments instead of being thrown. Handlers should check that
        ''' value and the Cancelled flag before using any result.
        ''' </summary>
        Public Event SuccessCompleteOperationCompleted As SuccessCompleteOperationCompletedEventHandler

        Public Event ErrorCompleteOperationCompleted As ErrorCompleteOperationCompletedEventHandler

        Public Event StartWorkflowProcessCompleted As StartWorkflowProcessCompletedEventHandler

        Public Event GetActiveOperationsCompleted As GetActiveOperationsCompletedEventHandler

        Public Event GetActiveUsersCompleted As GetActiveUsersCompletedEventHandler

        Public Event GetActivePermissionsCompleted As GetActivePermissionsCompletedEventHandler

        Public Event GetWorkflowDefinitionsCompleted As GetWorkflowDefinitionsCompletedEventHandler

        Public Event SaveWorkflowDefinitionCompleted As SaveWorkflowDefinitionCompletedEventHandler

        Public Event GetWorkflowDefinitionByIDCompleted As GetWorkflowDefinitionByIDCompletedEventHandler

        Public Event PutUserListCompleted As PutUserListCompletedEventHandler

        Public Event PutPermissionListCompleted As PutPermissionListCompletedEventHandler

        Public Event GetUserWFDCompleted As GetUserWFDCompletedEventHandler

        Public Event GetUserWFCompleted As GetUserWFCompletedEventHandler

        Public Event GetPermissionWFDCompleted As GetPermissionWFDCompletedEventHandler

        Public Event GetPermissionWFCompleted As GetPermissionWFCompletedEventHandler

        ''' <summary>
        ''' Invoke finds this method by the name string passed to it, reads this attribute, and
        ''' writes the array's values in parameter order. With literal, wrapped style they go inside
        ''' an element named after the operation, and the parameter names become the child element
        ''' names. Renaming the method or a parameter, or reordering the array, therefore changes
        ''' the message sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/SuccessCompleteOperation", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SuccessCompleteOperation(ByVal operation_id As Long, ByVal UserKey As String) As Boolean
            ' The call blocks until the response arrives. A SOAP fault from the server is thrown
            ' here as a SoapException, and transport failures are thrown as WebException. With no
            ' ByRef parameters, slot 0 of the result array holds the return value.
            Dim results() As Object = Me.Invoke("SuccessCompleteOperation", New Object() {operation_id, UserKey})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This overload passes Nothing as userState, so calls started through it cannot be told
        ''' apart from each other by state when cancelling or when reading the event.
        ''' </summary>
        Public Overloads Sub SuccessCompleteOperationAsync(ByVal operation_id As Long, ByVal UserKey As String)
            Me.SuccessCompleteOperationAsync(operation_id, UserKey, Nothing)
        End Sub

        ''' <summary>
        ''' This returns at once, without waiting for the service. The delegate is created only on
        ''' the first call, and userState is carried through untouched to the Completed event
        ''' arguments.
        ''' </summary>
        Public Overloads Sub SuccessCompleteOperationAsync(ByVal operation_id As Long, ByVal UserKey As String, ByVal userState As Object)
            If (Me.SuccessCompleteOperationOperationCompleted Is Nothing) Then
                Me.SuccessCompleteOperationOperationCompleted = AddressOf Me.OnSuccessCompleteOperationOperationCompleted
            End If
            ' The operation name must match the attributed synchronous method. InvokeAsync looks
            ' up that method's metadata by name, which is why the Async overloads need no
            ' attribute of their own.
            Me.InvokeAsync("SuccessCompleteOperation", New Object() {operation_id, UserKey}, Me.SuccessCompleteOperationOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs that InvokeAsync produced, so the cast cannot fail
        ''' for callbacks coming from this class.
        ''' </summary>
        Private Sub OnSuccessCompleteOperationOperationCompleted(ByVal arg As Object)
            ' SuccessCompleteOperationCompletedEvent is the delegate field Visual Basic declares
            ' behind the event. Nothing there means no handler is attached, and the completion is
            ' discarded without error.
            If (Not (Me.SuccessCompleteOperationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' arguments, so a failed call still raises the event.
                RaiseEvent SuccessCompleteOperationCompleted(Me, New SuccessCompleteOperationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three elements are sent in this order: operation_id, UserKey, ErrorMessage. A Nothing
        ''' string is left out of the message rather than sent as an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/ErrorCompleteOperation", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ErrorCompleteOperation(ByVal operation_id As Long, ByVal UserKey As String, ByVal ErrorMessage As String) As Boolean
            Dim results() As Object = Me.Invoke("ErrorCompleteOperation", New Object() {operation_id, UserKey, ErrorMessage})
            ' The Boolean is unboxed from slot 0 exactly as in SuccessCompleteOperation; the two
            ' operations differ only in the extra message argument.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub ErrorCompleteOperationAsync(ByVal operation_id As Long, ByVal UserKey As String, ByVal ErrorMessage As String)
            Me.ErrorCompleteOperationAsync(operation_id, UserKey, ErrorMessage, Nothing)
        End Sub

        ''' <summary>
        ''' The argument array here must list the same three values in the same order as in
        ''' ErrorCompleteOperation, or they will be written under the wrong element names.
        ''' </summary>
        Public Overloads Sub ErrorCompleteOperationAsync(ByVal operation_id As Long, ByVal UserKey As String, ByVal ErrorMessage As String, ByVal userState As Object)
            If (Me.ErrorCompleteOperationOperationCompleted Is Nothing) Then
                Me.ErrorCompleteOperationOperationCompleted = AddressOf Me.OnErrorCompleteOperationOperationCompleted
            End If
            Me.InvokeAsync("ErrorCompleteOperation", New Object() {operation_id, UserKey, ErrorMessage}, Me.ErrorCompleteOperationOperationCompleted, userState)
        End Sub

        Private Sub OnErrorCompleteOperationOperationCompleted(ByVal arg As Object)
            ' ErrorCompleteOperationCompletedEvent is the event's backing field; when it is
            ' Nothing, the error-path completion is ignored just like the success path.
            If (Not (Me.ErrorCompleteOperationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ErrorCompleteOperationCompleted(Me, New ErrorCompleteOperationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session_GUID is written as its standard text form. Each entry of params is written with
        ''' its runtime type named in the XML, so only values the XML serializer knows how to write
        ''' may be placed there. A nested Object() is allowed through the class-level XmlInclude.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/StartWorkflowProcess", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StartWorkflowProcess(ByVal Session_GUID As System.Guid, ByVal WFID As Long, ByVal params() As Object) As Long
            Dim results() As Object = Me.Invoke("StartWorkflowProcess", New Object() {Session_GUID, WFID, params})
            ' The Long in slot 0 is the value the service returns for the started process; any
            ' meaning beyond that is decided by the service.
            Return CType(results(0),Long)
        End Function

        Public Overloads Sub StartWorkflowProcessAsync(ByVal Session_GUID As System.Guid, ByVal WFID As Long, ByVal params() As Object)
            Me.StartWorkflowProcessAsync(Session_GUID, WFID, params, Nothing)
        End Sub

        ''' <summary>
        ''' params is captured by reference in the argument array, so changing its elements after
        ''' this call returns but before serialization runs can change what is sent.
        ''' </summary>
        Public Overloads Sub StartWorkflowProcessAsync(ByVal Session_GUID As System.Guid, ByVal WFID As Long, ByVal params() As Object, ByVal userState As Object)
            If (Me.StartWorkflowProcessOperationCompleted Is Nothing) Then
                Me.StartWorkflowProcessOperationCompleted = AddressOf Me.OnStartWorkflowProcessOperationCompleted
            End If
            Me.InvokeAsync("StartWorkflowProcess", New Object() {Session_GUID, WFID, params}, Me.StartWorkflowProcessOperationCompleted, userState)
        End Sub

        Private Sub OnStartWorkflowProcessOperationCompleted(ByVal arg As Object)
            If (Not (Me.StartWorkflowProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the whole Results array, not just slot 0. Reading
                ' the Long is left to StartWorkflowProcessCompletedEventArgs.
                RaiseEvent StartWorkflowProcessCompleted(Me, New StartWorkflowProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The returned PELSALIOOperationList is built from the response XML. It may be Nothing if the
        ''' server sends no element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetActiveOperations", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveOperations(ByVal wfi_id As Long) As PELSALIOOperationList
            Dim results() As Object = Me.Invoke("GetActiveOperations", New Object() {wfi_id})
            Return CType(results(0),PELSALIOOperationList)
        End Function

        ''' <summary>
        ''' This overload has no state to cancel or match by; use the overload with userState when
        ''' several GetActiveOperations calls may be pending at once.
        ''' </summary>
        Public Overloads Sub GetActiveOperationsAsync(ByVal wfi_id As Long)
            Me.GetActiveOperationsAsync(wfi_id, Nothing)
        End Sub

        Public Overloads Sub GetActiveOperationsAsync(ByVal wfi_id As Long, ByVal userState As Object)
            If (Me.GetActiveOperationsOperationCompleted Is Nothing) Then
                Me.GetActiveOperationsOperationCompleted = AddressOf Me.OnGetActiveOperationsOperationCompleted
            End If
            ' wfi_id is the only argument, so the array has exactly one element, written under the
            ' name wfi_id.
            Me.InvokeAsync("GetActiveOperations", New Object() {wfi_id}, Me.GetActiveOperationsOperationCompleted, userState)
        End Sub

        Private Sub OnGetActiveOperationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetActiveOperationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetActiveOperationsCompleted(Me, New GetActiveOperationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The result is cast to String(). The XML serializer builds that array from the repeated
        ''' child elements of the response, using the declared return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetActiveUsers", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveUsers(ByVal operation_id As Long) As String()
            Dim results() As Object = Me.Invoke("GetActiveUsers", New Object() {operation_id})
            Return CType(results(0),String())
        End Function

        Public Overloads Sub GetActiveUsersAsync(ByVal operation_id As Long)
            Me.GetActiveUsersAsync(operation_id, Nothing)
        End Sub

        ''' <summary>
        ''' This follows the same lazy-delegate pattern as the other operations; each operation
        ''' keeps its own delegate field, so completions never cross between operations.
        ''' </summary>
        Public Overloads Sub GetActiveUsersAsync(ByVal operation_id As Long, ByVal userState As Object)
            If (Me.GetActiveUsersOperationCompleted Is Nothing) Then
                Me.GetActiveUsersOperationCompleted = AddressOf Me.OnGetActiveUsersOperationCompleted
            End If
            Me.InvokeAsync("GetActiveUsers", New Object() {operation_id}, Me.GetActiveUsersOperationCompleted, userState)
        End Sub

        Private Sub OnGetActiveUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetActiveUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetActiveUsersCompleted(Me, New GetActiveUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This matches GetActiveUsers in argument and return shape, but it calls a different
        ''' operation name. Copying one method to make the other requires changing the name string
        ''' in both Invoke and InvokeAsync.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetActivePermissions", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivePermissions(ByVal operation_id As Long) As String()
            Dim results() As Object = Me.Invoke("GetActivePermissions", New Object() {operation_id})
            Return CType(results(0),String())
        End Function

        Public Overloads Sub GetActivePermissionsAsync(ByVal operation_id As Long)
            Me.GetActivePermissionsAsync(operation_id, Nothing)
        End Sub

        Public Overloads Sub GetActivePermissionsAsync(ByVal operation_id As Long, ByVal userState As Object)
            If (Me.GetActivePermissionsOperationCompleted Is Nothing) Then
                Me.GetActivePermissionsOperationCompleted = AddressOf Me.OnGetActivePermissionsOperationCompleted
            End If
            Me.InvokeAsync("GetActivePermissions", New Object() {operation_id}, Me.GetActivePermissionsOperationCompleted, userState)
        End Sub

        Private Sub OnGetActivePermissionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetActivePermissionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetActivePermissionsCompleted(Me, New GetActivePermissionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Key is the only argument; the returned array is whatever NISTWFDefinition values the
        ''' serializer reads from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetWorkflowDefinitions", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkflowDefinitions(ByVal Key As String) As NISTWFDefinition()
            Dim results() As Object = Me.Invoke("GetWorkflowDefinitions", New Object() {Key})
            Return CType(results(0),NISTWFDefinition())
        End Function

        Public Overloads Sub GetWorkflowDefinitionsAsync(ByVal Key As String)
            Me.GetWorkflowDefinitionsAsync(Key, Nothing)
        End Sub

        ''' <summary>
        ''' The delegate field is shared by every GetWorkflowDefinitions call on this instance,
        ''' while userState distinguishes individual calls.
        ''' </summary>
        Public Overloads Sub GetWorkflowDefinitionsAsync(ByVal Key As String, ByVal userState As Object)
            If (Me.GetWorkflowDefinitionsOperationCompleted Is Nothing) Then
                Me.GetWorkflowDefinitionsOperationCompleted = AddressOf Me.OnGetWorkflowDefinitionsOperationCompleted
            End If
            Me.InvokeAsync("GetWorkflowDefinitions", New Object() {Key}, Me.GetWorkflowDefinitionsOperationCompleted, userState)
        End Sub

        Private Sub OnGetWorkflowDefinitionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWorkflowDefinitionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWorkflowDefinitionsCompleted(Me, New GetWorkflowDefinitionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' With base64Binary, XMLData is sent as base64 text in the XMLData element. The Async
        ''' overloads lack this parameter attribute but still encode the same way, because
        ''' InvokeAsync uses this method's metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/SaveWorkflowDefinition", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWorkflowDefinition(ByVal id As Long, ByVal Key As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal XMLData() As Byte) As Long
            Dim results() As Object = Me.Invoke("SaveWorkflowDefinition", New Object() {id, Key, XMLData})
            ' The Long returned comes straight from the service response in slot 0.
            Return CType(results(0),Long)
        End Function

        Public Overloads Sub SaveWorkflowDefinitionAsync(ByVal id As Long, ByVal Key As String, ByVal XMLData() As Byte)
            Me.SaveWorkflowDefinitionAsync(id, Key, XMLData, Nothing)
        End Sub

        ''' <summary>
        ''' id, Key and XMLData must stay in this order to line up with the synchronous method's
        ''' parameters.
        ''' </summary>
        Public Overloads Sub SaveWorkflowDefinitionAsync(ByVal id As Long, ByVal Key As String, ByVal XMLData() As Byte, ByVal userState As Object)
            If (Me.SaveWorkflowDefinitionOperationCompleted Is Nothing) Then
                Me.SaveWorkflowDefinitionOperationCompleted = AddressOf Me.OnSaveWorkflowDefinitionOperationCompleted
            End If
            Me.InvokeAsync("SaveWorkflowDefinition", New Object() {id, Key, XMLData}, Me.SaveWorkflowDefinitionOperationCompleted, userState)
        End Sub

        Private Sub OnSaveWorkflowDefinitionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWorkflowDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWorkflowDefinitionCompleted(Me, New SaveWorkflowDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The base64Binary attribute on the return value makes the response text decode back into
        ''' the Byte() cast on the next lines.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetWorkflowDefinitionByID", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkflowDefinitionByID(ByVal ID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetWorkflowDefinitionByID", New Object() {ID})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetWorkflowDefinitionByIDAsync(ByVal ID As Long)
            Me.GetWorkflowDefinitionByIDAsync(ID, Nothing)
        End Sub

        ''' <summary>
        ''' On completion, the decoded bytes reach handlers inside the Results array passed to
        ''' GetWorkflowDefinitionByIDCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetWorkflowDefinitionByIDAsync(ByVal ID As Long, ByVal userState As Object)
            If (Me.GetWorkflowDefinitionByIDOperationCompleted Is Nothing) Then
                Me.GetWorkflowDefinitionByIDOperationCompleted = AddressOf Me.OnGetWorkflowDefinitionByIDOperationCompleted
            End If
            Me.InvokeAsync("GetWorkflowDefinitionByID", New Object() {ID}, Me.GetWorkflowDefinitionByIDOperationCompleted, userState)
        End Sub

        Private Sub OnGetWorkflowDefinitionByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWorkflowDefinitionByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWorkflowDefinitionByIDCompleted(Me, New GetWorkflowDefinitionByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This is a Sub, so the response carries no value and the Invoke result is ignored. A
        ''' fault from the service is still thrown to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/PutUserList", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub PutUserList(ByVal Key As String, ByVal UserList() As NISTWFItem)
            Me.Invoke("PutUserList", New Object() {Key, UserList})
        End Sub

        Public Overloads Sub PutUserListAsync(ByVal Key As String, ByVal UserList() As NISTWFItem)
            Me.PutUserListAsync(Key, UserList, Nothing)
        End Sub

        ''' <summary>
        ''' UserList is sent as a sequence of NISTWFItem elements under the UserList element, after
        ''' Key.
        ''' </summary>
        Public Overloads Sub PutUserListAsync(ByVal Key As String, ByVal UserList() As NISTWFItem, ByVal userState As Object)
            If (Me.PutUserListOperationCompleted Is Nothing) Then
                Me.PutUserListOperationCompleted = AddressOf Me.OnPutUserListOperationCompleted
            End If
            Me.InvokeAsync("PutUserList", New Object() {Key, UserList}, Me.PutUserListOperationCompleted, userState)
        End Sub

        Private Sub OnPutUserListOperationCompleted(ByVal arg As Object)
            If (Not (Me.PutUserListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to carry, so the plain AsyncCompletedEventArgs is used,
                ' holding only error, cancellation and userState.
                RaiseEvent PutUserListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This has the same shape as PutUserList; only the operation name and the PermissionList
        ''' element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/PutPermissionList", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub PutPermissionList(ByVal Key As String, ByVal PermissionList() As NISTWFItem)
            Me.Invoke("PutPermissionList", New Object() {Key, PermissionList})
        End Sub

        Public Overloads Sub PutPermissionListAsync(ByVal Key As String, ByVal PermissionList() As NISTWFItem)
            Me.PutPermissionListAsync(Key, PermissionList, Nothing)
        End Sub

        Public Overloads Sub PutPermissionListAsync(ByVal Key As String, ByVal PermissionList() As NISTWFItem, ByVal userState As Object)
            If (Me.PutPermissionListOperationCompleted Is Nothing) Then
                Me.PutPermissionListOperationCompleted = AddressOf Me.OnPutPermissionListOperationCompleted
            End If
            Me.InvokeAsync("PutPermissionList", New Object() {Key, PermissionList}, Me.PutPermissionListOperationCompleted, userState)
        End Sub

        Private Sub OnPutPermissionListOperationCompleted(ByVal arg As Object)
            If (Not (Me.PutPermissionListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with PutUserList, the event reports only error, cancellation and userState.
                RaiseEvent PutPermissionListCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This returns base64-decoded bytes. The operation with the same name minus the final D,
        ''' GetUserWF, returns a String array instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetUserWFD", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserWFD(ByVal Key As String, ByVal UserID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetUserWFD", New Object() {Key, UserID})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetUserWFDAsync(ByVal Key As String, ByVal UserID As Long)
            Me.GetUserWFDAsync(Key, UserID, Nothing)
        End Sub

        ''' <summary>
        ''' Key and UserID are sent in that order; UserID is written as an integer element.
        ''' </summary>
        Public Overloads Sub GetUserWFDAsync(ByVal Key As String, ByVal UserID As Long, ByVal userState As Object)
            If (Me.GetUserWFDOperationCompleted Is Nothing) Then
                Me.GetUserWFDOperationCompleted = AddressOf Me.OnGetUserWFDOperationCompleted
            End If
            Me.InvokeAsync("GetUserWFD", New Object() {Key, UserID}, Me.GetUserWFDOperationCompleted, userState)
        End Sub

        Private Sub OnGetUserWFDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserWFDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserWFDCompleted(Me, New GetUserWFDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This returns String() while GetPermissionWF returns a single String, so the two sibling
        ''' lookups are not interchangeable for callers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetUserWF", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserWF(ByVal Key As String, ByVal UserID As Long) As String()
            Dim results() As Object = Me.Invoke("GetUserWF", New Object() {Key, UserID})
            Return CType(results(0),String())
        End Function

        Public Overloads Sub GetUserWFAsync(ByVal Key As String, ByVal UserID As Long)
            Me.GetUserWFAsync(Key, UserID, Nothing)
        End Sub

        ''' <summary>
        ''' Completion raises GetUserWFCompleted with the full Results array; a handler reads the
        ''' strings through GetUserWFCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetUserWFAsync(ByVal Key As String, ByVal UserID As Long, ByVal userState As Object)
            If (Me.GetUserWFOperationCompleted Is Nothing) Then
                Me.GetUserWFOperationCompleted = AddressOf Me.OnGetUserWFOperationCompleted
            End If
            Me.InvokeAsync("GetUserWF", New Object() {Key, UserID}, Me.GetUserWFOperationCompleted, userState)
        End Sub

        Private Sub OnGetUserWFOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserWFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserWFCompleted(Me, New GetUserWFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This mirrors GetUserWFD with PermissionID in place of UserID, and the reply is decoded
        ''' from base64 into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetPermissionWFD", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPermissionWFD(ByVal Key As String, ByVal PermissionID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetPermissionWFD", New Object() {Key, PermissionID})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetPermissionWFDAsync(ByVal Key As String, ByVal PermissionID As Long)
            Me.GetPermissionWFDAsync(Key, PermissionID, Nothing)
        End Sub

        Public Overloads Sub GetPermissionWFDAsync(ByVal Key As String, ByVal PermissionID As Long, ByVal userState As Object)
            If (Me.GetPermissionWFDOperationCompleted Is Nothing) Then
                Me.GetPermissionWFDOperationCompleted = AddressOf Me.OnGetPermissionWFDOperationCompleted
            End If
            Me.InvokeAsync("GetPermissionWFD", New Object() {Key, PermissionID}, Me.GetPermissionWFDOperationCompleted, userState)
        End Sub

        Private Sub OnGetPermissionWFDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPermissionWFDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPermissionWFDCompleted(Me, New GetPermissionWFDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Slot 0 is cast to a single String here, unlike the array returned by GetUserWF.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.workflow-host.example/App_Code/WebServices/NISTWS/GetPermissionWF", RequestNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", ResponseNamespace:="http://www.workflow-host.example/App_Code/WebServices/NISTWS/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPermissionWF(ByVal Key As String, ByVal PermissionID As Long) As String
            Dim results() As Object = Me.Invoke("GetPermissionWF", New Object() {Key, PermissionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetPermissionWFAsync(ByVal Key As String, ByVal PermissionID As Long)
            Me.GetPermissionWFAsync(Key, PermissionID, Nothing)
        End Sub

        ''' <summary>
        ''' This is the last operation in the class; each new operation needs its own field, event,
        ''' sync method, two Async overloads and handler, following the same pattern.
        ''' </summary>
        Public Overloads Sub GetPermissionWFAsync(ByVal Key As String, ByVal PermissionID As Long, ByVal userState As Object)
            If (Me.GetPermissionWFOperationCompleted Is Nothing) Then
                Me.GetPermissionWFOperationCompleted = AddressOf Me.OnGetPermissionWFOperationCompleted
            End If
            Me.InvokeAsync("GetPermissionWF", New Object() {Key, PermissionID}, Me.GetPermissionWFOperationCompleted, userState)
        End Sub

        Private Sub OnGetPermissionWFOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPermissionWFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPermissionWFCompleted(Me, New GetPermissionWFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This forwards to the base class, which cancels the pending call started with this same
        ''' userState. That call's Completed event is then raised with the Cancelled flag passed
        ''' through from InvokeCompletedEventArgs.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' The constructor and the Url setter both use this test to decide whether default
        ''' credentials were switched on automatically. A Nothing url returns False before any
        ''' parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The string must be an absolute URI. Relative or malformed text makes the Uri
            ' constructor throw UriFormatException, which then escapes from the constructor or the
            ' Url setter that called this.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are required. A localhost address on port 1080 (compared
            ' case-insensitively) returns True. A localhost address on port 80 returns False. A
            ' loopback address written as an IP number on port 8080 also returns False, because
            ' only the host text is compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
