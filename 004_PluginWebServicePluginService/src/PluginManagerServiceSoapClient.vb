
''' <summary>
''' Turns the PluginManagerServiceSoap operations into ordinary blocking method calls. Each call
''' sends one SOAP request through the WCF channel held by ClientBase and returns the value carried
''' in the reply. Every operation appears twice: a contract member passes a complete request message
''' straight to MyBase.Channel, and a public wrapper takes plain arguments. The wrapper copies those
''' arguments into a new request body, calls the contract member through the interface, and, except
''' for DeletePluginPermissionID, returns the single result field of the response body. The
''' constructors only decide where the endpoint, binding and address come from, and every operation
''' on one instance shares the channel that ClientBase creates. The DebuggerStepThrough attribute
''' makes the debugger step over all of these members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class PluginManagerServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of PluginWebService.PluginService.PluginManagerServiceSoap)
    Implements PluginWebService.PluginService.PluginManagerServiceSoap
    
    ''' <summary>
    ''' Reads the endpoint from the application configuration. ClientBase then requires exactly one
    ''' client endpoint for the PluginManagerServiceSoap contract and throws an
    ''' InvalidOperationException when it finds none or several.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Chooses a named client endpoint element from configuration, which is how one endpoint is
    ''' picked when several serve this contract. A name that matches no element makes ClientBase
    ''' throw.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the binding and behaviors of the named configuration endpoint but sends to
    ''' remoteAddress instead of the configured address. The string becomes an EndpointAddress, so
    ''' it must be an absolute URI or construction fails.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Works like the string overload, except the address arrives as a ready EndpointAddress, which
    ''' can also carry an endpoint identity and address headers.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Needs no configuration file at all because the caller supplies both binding and address.
    ''' Timeouts, message size limits and security settings therefore come only from the Binding
    ''' object passed in.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Contract member for GetCompanyName. It adds nothing of its own: the full request message
    ''' goes to the channel proxy and the full response comes back, so service faults and transport
    ''' errors surface here as exceptions. Each contract member whose wrapper takes a single
    ''' argument has a prefixed name like this one. Those whose wrapper takes two or more arguments
    ''' keep the operation name and overload their wrapper. EditorBrowsable Advanced hides all of
    ''' them from default IntelliSense lists.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCompanyName(ByVal request As PluginWebService.PluginService.GetCompanyNameRequest) As PluginWebService.PluginService.GetCompanyNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCompanyName
        ' ClientBase creates MyBase.Channel on first access and reuses it for every later call on
        ' this instance. Once the client has entered the Faulted state, calls through it fail, and
        ' the instance must be aborted and replaced.
        Return MyBase.Channel.GetCompanyName(request)
    End Function
    
    ''' <summary>
    ''' Returns GetCompanyNameResult for plGUID. The call blocks for the whole round trip, which the
    ''' binding's send timeout bounds.
    ''' </summary>
    Public Function GetCompanyName(ByVal plGUID As String) As String
        Dim inValue As PluginWebService.PluginService.GetCompanyNameRequest = New PluginWebService.PluginService.GetCompanyNameRequest
        ' The request message only wraps a separate body object that holds the parameters, so the
        ' body has to be created and attached before plGUID can be written into it.
        inValue.Body = New PluginWebService.PluginService.GetCompanyNameRequestBody
        inValue.Body.plGUID = plGUID
        ' Calls through the PluginManagerServiceSoap interface because the implementing member
        ' above has a different VB name. The cast dispatches to whichever member Implements
        ' GetCompanyName.
        Dim retVal As PluginWebService.PluginService.GetCompanyNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCompanyName(inValue)
        ' Only the single result field of the response body is returned. The message wrapper and
        ' anything else it carries are dropped here.
        Return retVal.Body.GetCompanyNameResult
    End Function
    
    ''' <summary>
    ''' Keeps the operation name DeleteRow, so it overloads the Boolean wrapper below. VB overload
    ''' resolution picks this member only when the argument is a DeleteRowRequest.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteRow(ByVal request As PluginWebService.PluginService.DeleteRowRequest) As PluginWebService.PluginService.DeleteRowResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteRow
        Return MyBase.Channel.DeleteRow(request)
    End Function
    
    ''' <summary>
    ''' Packs all five arguments into one DeleteRowRequestBody and returns DeleteRowResult. Trace:
    ''' DeleteRow(g, "T", "F", 42, True) sets plGuid=g, TableName="T", FiledName="F", RecordID=42
    ''' and bSingleItem=True, then returns whatever Boolean the reply holds. RecordID is a 64-bit
    ''' Long, so values beyond the Integer range pass through unchanged.
    ''' </summary>
    Public Function DeleteRow(ByVal plGuid As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal bSingleItem As Boolean) As Boolean
        Dim inValue As PluginWebService.PluginService.DeleteRowRequest = New PluginWebService.PluginService.DeleteRowRequest
        inValue.Body = New PluginWebService.PluginService.DeleteRowRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.TableName = TableName
        inValue.Body.FiledName = FiledName
        inValue.Body.RecordID = RecordID
        inValue.Body.bSingleItem = bSingleItem
        Dim retVal As PluginWebService.PluginService.DeleteRowResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteRow(inValue)
        ' The Boolean is returned as received, and nothing here turns False into an exception, so
        ' callers must test the result themselves.
        Return retVal.Body.DeleteRowResult
    End Function
    
    ''' <summary>
    ''' Forwards a prebuilt GetRecordsRequest. Because of its prefixed name, the wrapper below
    ''' reaches it only through the interface cast.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetRecords(ByVal request As PluginWebService.PluginService.GetRecordsRequest) As PluginWebService.PluginService.GetRecordsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRecords
        Return MyBase.Channel.GetRecords(request)
    End Function
    
    ''' <summary>
    ''' Takes and returns whole data objects instead of scalars. The caller's WSGetDataRequest goes
    ''' into the body as it is, and the WSGetDataResponse from the reply body is handed back. This
    ''' method neither inspects nor validates either object.
    ''' </summary>
    Public Function GetRecords(ByVal dataRequest As PluginWebService.PluginService.WSGetDataRequest) As PluginWebService.PluginService.WSGetDataResponse
        Dim inValue As PluginWebService.PluginService.GetRecordsRequest = New PluginWebService.PluginService.GetRecordsRequest
        inValue.Body = New PluginWebService.PluginService.GetRecordsRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As PluginWebService.PluginService.GetRecordsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRecords(inValue)
        Return retVal.Body.GetRecordsResult
    End Function
    
    ''' <summary>
    ''' Shares its name with the wrapper, so the two GetRowsDSPlugin overloads are told apart only
    ''' by a request-message argument versus six separate arguments.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRowsDSPlugin(ByVal request As PluginWebService.PluginService.GetRowsDSPluginRequest) As PluginWebService.PluginService.GetRowsDSPluginResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRowsDSPlugin
        Return MyBase.Channel.GetRowsDSPlugin(request)
    End Function
    
    ''' <summary>
    ''' Sends plGuid, PluginName, TableName, FiledName, RecordID and a caller-built
    ''' TLTableConditionList in one body and returns GetRowsDSPluginResult as a string. Five of the
    ''' six parameters are plain scalars, so a positional call with two string arguments swapped
    ''' still compiles.
    ''' </summary>
    Public Function GetRowsDSPlugin(ByVal plGuid As String, ByVal PluginName As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal TLTableConditionList As PluginWebService.PluginService.TLTableConditionList) As String
        Dim inValue As PluginWebService.PluginService.GetRowsDSPluginRequest = New PluginWebService.PluginService.GetRowsDSPluginRequest
        inValue.Body = New PluginWebService.PluginService.GetRowsDSPluginRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.PluginName = PluginName
        inValue.Body.TableName = TableName
        inValue.Body.FiledName = FiledName
        inValue.Body.RecordID = RecordID
        ' The TLTableConditionList goes into the body exactly as the caller passed it, and this
        ' method neither builds nor checks any conditions.
        inValue.Body.TLTableConditionList = TLTableConditionList
        Dim retVal As PluginWebService.PluginService.GetRowsDSPluginResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRowsDSPlugin(inValue)
        Return retVal.Body.GetRowsDSPluginResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetTableDef. Its prefixed name means the plain-argument wrapper below is
    ''' the only GetTableDef a caller sees by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTableDef(ByVal request As PluginWebService.PluginService.GetTableDefRequest) As PluginWebService.PluginService.GetTableDefResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTableDef
        Return MyBase.Channel.GetTableDef(request)
    End Function
    
    ''' <summary>
    ''' Returns GetTableDefResult as a raw Byte() that this client never interprets, so decoding is
    ''' up to the caller. GetTHDbStuct, GetTLTableDef and GetMySpaceList have the same shape: one
    ''' string in, bytes out.
    ''' </summary>
    Public Function GetTableDef(ByVal plGuid As String) As Byte()
        Dim inValue As PluginWebService.PluginService.GetTableDefRequest = New PluginWebService.PluginService.GetTableDefRequest
        inValue.Body = New PluginWebService.PluginService.GetTableDefRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetTableDefResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTableDef(inValue)
        ' The byte array is handed back as the reply holds it, with no length check or copy made
        ' here.
        Return retVal.Body.GetTableDefResult
    End Function
    
    ''' <summary>
    ''' Overloads the two-string wrapper by name. A GetRowsDSSchemaRequest argument selects this
    ''' member, while plGuid and TableName select the wrapper.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRowsDSSchema(ByVal request As PluginWebService.PluginService.GetRowsDSSchemaRequest) As PluginWebService.PluginService.GetRowsDSSchemaResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRowsDSSchema
        Return MyBase.Channel.GetRowsDSSchema(request)
    End Function
    
    ''' <summary>
    ''' Returns GetRowsDSSchemaResult as a string for one TableName. It takes only plGuid and
    ''' TableName, fewer inputs than GetRowsDSPlugin, which also returns a string.
    ''' </summary>
    Public Function GetRowsDSSchema(ByVal plGuid As String, ByVal TableName As String) As String
        Dim inValue As PluginWebService.PluginService.GetRowsDSSchemaRequest = New PluginWebService.PluginService.GetRowsDSSchemaRequest
        inValue.Body = New PluginWebService.PluginService.GetRowsDSSchemaRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.TableName = TableName
        Dim retVal As PluginWebService.PluginService.GetRowsDSSchemaResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRowsDSSchema(inValue)
        Return retVal.Body.GetRowsDSSchemaResult
    End Function
    
    ''' <summary>
    ''' Forwards a complete SaveRecordRequest. Because of its prefixed name, the wrapper reaches it
    ''' only through the interface cast.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_SaveRecord(ByVal request As PluginWebService.PluginService.SaveRecordRequest) As PluginWebService.PluginService.SaveRecordResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SaveRecord
        Return MyBase.Channel.SaveRecord(request)
    End Function
    
    ''' <summary>
    ''' Mirrors GetRecords for writing. The caller's WSSaveDataRequest goes into the body unchanged
    ''' and the whole WSSaveDataResponse is returned, so any outcome the reply reports must be read
    ''' from that object.
    ''' </summary>
    Public Function SaveRecord(ByVal SaveData As PluginWebService.PluginService.WSSaveDataRequest) As PluginWebService.PluginService.WSSaveDataResponse
        Dim inValue As PluginWebService.PluginService.SaveRecordRequest = New PluginWebService.PluginService.SaveRecordRequest
        inValue.Body = New PluginWebService.PluginService.SaveRecordRequestBody
        inValue.Body.SaveData = SaveData
        Dim retVal As PluginWebService.PluginService.SaveRecordResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SaveRecord(inValue)
        Return retVal.Body.SaveRecordResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetPluginName. It forwards the request message untouched to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginName(ByVal request As PluginWebService.PluginService.GetPluginNameRequest) As PluginWebService.PluginService.GetPluginNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginName
        Return MyBase.Channel.GetPluginName(request)
    End Function
    
    ''' <summary>
    ''' Returns GetPluginNameResult as a string for plGuid. GetPluginNameByAttachmentID returns the
    ''' same type but also takes an attachment ID.
    ''' </summary>
    Public Function GetPluginName(ByVal plGuid As String) As String
        Dim inValue As PluginWebService.PluginService.GetPluginNameRequest = New PluginWebService.PluginService.GetPluginNameRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginNameRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetPluginNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginName(inValue)
        Return retVal.Body.GetPluginNameResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetPluginVersion. The Integer result travels inside the response body,
    ''' and the wrapper below unwraps it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginVersion(ByVal request As PluginWebService.PluginService.GetPluginVersionRequest) As PluginWebService.PluginService.GetPluginVersionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginVersion
        Return MyBase.Channel.GetPluginVersion(request)
    End Function
    
    ''' <summary>
    ''' Returns GetPluginVersionResult as a 32-bit Integer, unlike the Long results of GetCurrentUID
    ''' and GetPluginIDByAttachmentID. Otherwise it follows the same single-argument pattern as
    ''' GetPluginName.
    ''' </summary>
    Public Function GetPluginVersion(ByVal plGuid As String) As Integer
        Dim inValue As PluginWebService.PluginService.GetPluginVersionRequest = New PluginWebService.PluginService.GetPluginVersionRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginVersionRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetPluginVersionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginVersion(inValue)
        Return retVal.Body.GetPluginVersionResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetSubDomain. It forwards the request message as received.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSubDomain(ByVal request As PluginWebService.PluginService.GetSubDomainRequest) As PluginWebService.PluginService.GetSubDomainResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSubDomain
        Return MyBase.Channel.GetSubDomain(request)
    End Function
    
    ''' <summary>
    ''' Returns GetSubDomainResult as a string. Like the other single-argument wrappers, it sets
    ''' only plGuid in the body before the call.
    ''' </summary>
    Public Function GetSubDomain(ByVal plGuid As String) As String
        Dim inValue As PluginWebService.PluginService.GetSubDomainRequest = New PluginWebService.PluginService.GetSubDomainRequest
        inValue.Body = New PluginWebService.PluginService.GetSubDomainRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetSubDomainResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSubDomain(inValue)
        Return retVal.Body.GetSubDomainResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetPluginIcon, reachable only through the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginIcon(ByVal request As PluginWebService.PluginService.GetPluginIconRequest) As PluginWebService.PluginService.GetPluginIconResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginIcon
        Return MyBase.Channel.GetPluginIcon(request)
    End Function
    
    ''' <summary>
    ''' Returns GetPluginIconResult typed as String rather than Byte(), unlike GetTableDef. The
    ''' caller receives text and handles any conversion itself.
    ''' </summary>
    Public Function GetPluginIcon(ByVal plGuid As String) As String
        Dim inValue As PluginWebService.PluginService.GetPluginIconRequest = New PluginWebService.PluginService.GetPluginIconRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginIconRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetPluginIconResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginIcon(inValue)
        Return retVal.Body.GetPluginIconResult
    End Function
    
    ''' <summary>
    ''' Shares the name DeletePluginPermissionID with the Sub below. This overload returns the
    ''' response message, and the Sub does not.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeletePluginPermissionID(ByVal request As PluginWebService.PluginService.DeletePluginPermissionIDRequest) As PluginWebService.PluginService.DeletePluginPermissionIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeletePluginPermissionID
        Return MyBase.Channel.DeletePluginPermissionID(request)
    End Function
    
    ''' <summary>
    ''' A Sub, so the caller receives no result. It still waits for the full reply, and a service
    ''' fault, raised as an exception, is the only way a failure reaches the caller.
    ''' </summary>
    Public Sub DeletePluginPermissionID(ByVal plGuid As String, ByVal Permission_Name As String)
        Dim inValue As PluginWebService.PluginService.DeletePluginPermissionIDRequest = New PluginWebService.PluginService.DeletePluginPermissionIDRequest
        inValue.Body = New PluginWebService.PluginService.DeletePluginPermissionIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Permission_Name = Permission_Name
        Dim retVal As PluginWebService.PluginService.DeletePluginPermissionIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeletePluginPermissionID(inValue)
    End Sub
    
    ''' <summary>
    ''' Overloads CheckPluginPermission by name. The request-message form returns the whole response
    ''' rather than the Boolean.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CheckPluginPermission(ByVal request As PluginWebService.PluginService.CheckPluginPermissionRequest) As PluginWebService.PluginService.CheckPluginPermissionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.CheckPluginPermission
        Return MyBase.Channel.CheckPluginPermission(request)
    End Function
    
    ''' <summary>
    ''' Sends the same two inputs as DeletePluginPermissionID, plGuid and Permission_Name, but
    ''' returns the Boolean CheckPluginPermissionResult.
    ''' </summary>
    Public Function CheckPluginPermission(ByVal plGuid As String, ByVal Permission_Name As String) As Boolean
        Dim inValue As PluginWebService.PluginService.CheckPluginPermissionRequest = New PluginWebService.PluginService.CheckPluginPermissionRequest
        inValue.Body = New PluginWebService.PluginService.CheckPluginPermissionRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Permission_Name = Permission_Name
        Dim retVal As PluginWebService.PluginService.CheckPluginPermissionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).CheckPluginPermission(inValue)
        Return retVal.Body.CheckPluginPermissionResult
    End Function
    
    ''' <summary>
    ''' Overloads HasContainerPermission by name. Only a HasContainerPermissionRequest argument
    ''' binds here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function HasContainerPermission(ByVal request As PluginWebService.PluginService.HasContainerPermissionRequest) As PluginWebService.PluginService.HasContainerPermissionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.HasContainerPermission
        Return MyBase.Channel.HasContainerPermission(request)
    End Function
    
    ''' <summary>
    ''' Returns the Boolean HasContainerPermissionResult for the given RecordID and TableName. The
    ''' argument order is plGuid, RecordID, TableName, PermissionID, and PermissionID is a String
    ''' here, while CheckPluginPermission calls its permission Permission_Name. Swapping TableName
    ''' and PermissionID still compiles, so positional calls need care.
    ''' </summary>
    Public Function HasContainerPermission(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String) As Boolean
        Dim inValue As PluginWebService.PluginService.HasContainerPermissionRequest = New PluginWebService.PluginService.HasContainerPermissionRequest
        inValue.Body = New PluginWebService.PluginService.HasContainerPermissionRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        inValue.Body.PermissionID = PermissionID
        Dim retVal As PluginWebService.PluginService.HasContainerPermissionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).HasContainerPermission(inValue)
        Return retVal.Body.HasContainerPermissionResult
    End Function
    
    ''' <summary>
    ''' Overloads GetPluginIDByAttachmentID. The request form returns the full response message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginIDByAttachmentID
        Return MyBase.Channel.GetPluginIDByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Returns GetPluginIDByAttachmentIDResult as a Long for Attachment_ID. The parameter is
    ''' spelled Attachment_ID here, in GetPluginVersionByAttachmentID and in
    ''' GetRecordIDByAttachmentID. It is spelled AttachmentID in GetPluginNameByAttachmentID and the
    ''' container deletes, which matters for named-argument calls.
    ''' </summary>
    Public Function GetPluginIDByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long) As Long
        Dim inValue As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequest = New PluginWebService.PluginService.GetPluginIDByAttachmentIDRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginIDByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        Dim retVal As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginIDByAttachmentID(inValue)
        Return retVal.Body.GetPluginIDByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Overloads GetPluginVersionByAttachmentID by name, and only a request-message argument
    ''' selects it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginVersionByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginVersionByAttachmentID
        Return MyBase.Channel.GetPluginVersionByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Returns an Integer, matching GetPluginVersion, while GetPluginIDByAttachmentID returns a
    ''' Long for the same two inputs.
    ''' </summary>
    Public Function GetPluginVersionByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long) As Integer
        Dim inValue As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequest = New PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        Dim retVal As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginVersionByAttachmentID(inValue)
        Return retVal.Body.GetPluginVersionByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Overloads GetPluginNameByAttachmentID. The request form skips the body packing done below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginNameByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginNameByAttachmentID
        Return MyBase.Channel.GetPluginNameByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Returns GetPluginNameByAttachmentIDResult as a string. Its parameter is AttachmentID without
    ''' the underscore, and the body field it sets has the same spelling.
    ''' </summary>
    Public Function GetPluginNameByAttachmentID(ByVal plGuid As String, ByVal AttachmentID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequest = New PluginWebService.PluginService.GetPluginNameByAttachmentIDRequest
        inValue.Body = New PluginWebService.PluginService.GetPluginNameByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginNameByAttachmentID(inValue)
        Return retVal.Body.GetPluginNameByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetTHDbStuct. Its prefix means the wrapper reaches it only through the
    ''' interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTHDbStuct(ByVal request As PluginWebService.PluginService.GetTHDbStuctRequest) As PluginWebService.PluginService.GetTHDbStuctResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTHDbStuct
        Return MyBase.Channel.GetTHDbStuct(request)
    End Function
    
    ''' <summary>
    ''' Returns GetTHDbStuctResult as uninterpreted bytes, using the same plGuid-only request as
    ''' GetTableDef and GetTLTableDef.
    ''' </summary>
    Public Function GetTHDbStuct(ByVal plGuid As String) As Byte()
        Dim inValue As PluginWebService.PluginService.GetTHDbStuctRequest = New PluginWebService.PluginService.GetTHDbStuctRequest
        inValue.Body = New PluginWebService.PluginService.GetTHDbStuctRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetTHDbStuctResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTHDbStuct(inValue)
        Return retVal.Body.GetTHDbStuctResult
    End Function
    
    ''' <summary>
    ''' Overloads QueryPluginData by name, and a QueryPluginDataRequest argument binds here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function QueryPluginData(ByVal request As PluginWebService.PluginService.QueryPluginDataRequest) As PluginWebService.PluginService.QueryPluginDataResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.QueryPluginData
        Return MyBase.Channel.QueryPluginData(request)
    End Function
    
    ''' <summary>
    ''' Sends two opaque byte arrays, QueryData and ContainerFilterData, alongside plGuid and
    ''' returns QueryPluginDataResult as a string. Building those bytes and parsing the string are
    ''' left to the caller.
    ''' </summary>
    Public Function QueryPluginData(ByVal plGuid As String, ByVal QueryData() As Byte, ByVal ContainerFilterData() As Byte) As String
        Dim inValue As PluginWebService.PluginService.QueryPluginDataRequest = New PluginWebService.PluginService.QueryPluginDataRequest
        inValue.Body = New PluginWebService.PluginService.QueryPluginDataRequestBody
        inValue.Body.plGuid = plGuid
        ' Arrays are reference types, so the body holds the caller's own array instances rather
        ' than copies until the request is serialized.
        inValue.Body.QueryData = QueryData
        inValue.Body.ContainerFilterData = ContainerFilterData
        Dim retVal As PluginWebService.PluginService.QueryPluginDataResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).QueryPluginData(inValue)
        Return retVal.Body.QueryPluginDataResult
    End Function
    
    ''' <summary>
    ''' Overloads DeleteMainContainer. Only the request-message argument selects it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteMainContainer(ByVal request As PluginWebService.PluginService.DeleteMainContainerRequest) As PluginWebService.PluginService.DeleteMainContainerResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteMainContainer
        Return MyBase.Channel.DeleteMainContainer(request)
    End Function
    
    ''' <summary>
    ''' Identifies the target by RecordID plus TableName and returns the Boolean
    ''' DeleteMainContainerResult. PermanentDeleteMainContainer and
    ''' DeleteMainContainerByAttachmentID take an AttachmentID instead and no TableName.
    ''' </summary>
    Public Function DeleteMainContainer(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String) As Boolean
        Dim inValue As PluginWebService.PluginService.DeleteMainContainerRequest = New PluginWebService.PluginService.DeleteMainContainerRequest
        inValue.Body = New PluginWebService.PluginService.DeleteMainContainerRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        Dim retVal As PluginWebService.PluginService.DeleteMainContainerResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteMainContainer(inValue)
        Return retVal.Body.DeleteMainContainerResult
    End Function
    
    ''' <summary>
    ''' Overloads RaiseContainerError by name. The request form returns the response message instead
    ''' of the Boolean.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function RaiseContainerError(ByVal request As PluginWebService.PluginService.RaiseContainerErrorRequest) As PluginWebService.PluginService.RaiseContainerErrorResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.RaiseContainerError
        Return MyBase.Channel.RaiseContainerError(request)
    End Function
    
    ''' <summary>
    ''' Sends errString with plGuid and returns the Boolean RaiseContainerErrorResult. The string
    ''' passes through as given, with no length or content check here.
    ''' </summary>
    Public Function RaiseContainerError(ByVal plGuid As String, ByVal errString As String) As Boolean
        Dim inValue As PluginWebService.PluginService.RaiseContainerErrorRequest = New PluginWebService.PluginService.RaiseContainerErrorRequest
        inValue.Body = New PluginWebService.PluginService.RaiseContainerErrorRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.errString = errString
        Dim retVal As PluginWebService.PluginService.RaiseContainerErrorResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).RaiseContainerError(inValue)
        Return retVal.Body.RaiseContainerErrorResult
    End Function
    
    ''' <summary>
    ''' Overloads PermanentDeleteMainContainer. It is chosen only for a
    ''' PermanentDeleteMainContainerRequest argument.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PermanentDeleteMainContainer(ByVal request As PluginWebService.PluginService.PermanentDeleteMainContainerRequest) As PluginWebService.PluginService.PermanentDeleteMainContainerResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.PermanentDeleteMainContainer
        Return MyBase.Channel.PermanentDeleteMainContainer(request)
    End Function
    
    ''' <summary>
    ''' Takes the same two inputs as DeleteMainContainerByAttachmentID but calls a different
    ''' operation. Swapping one method name for the other compiles silently while changing which
    ''' service operation runs.
    ''' </summary>
    Public Function PermanentDeleteMainContainer(ByVal plGuid As String, ByVal AttachmentID As Long) As Boolean
        Dim inValue As PluginWebService.PluginService.PermanentDeleteMainContainerRequest = New PluginWebService.PluginService.PermanentDeleteMainContainerRequest
        inValue.Body = New PluginWebService.PluginService.PermanentDeleteMainContainerRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As PluginWebService.PluginService.PermanentDeleteMainContainerResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).PermanentDeleteMainContainer(inValue)
        Return retVal.Body.PermanentDeleteMainContainerResult
    End Function
    
    ''' <summary>
    ''' Overloads DeleteMainContainerByAttachmentID. The request form returns the full response
    ''' message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteMainContainerByAttachmentID(ByVal request As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequest) As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteMainContainerByAttachmentID
        Return MyBase.Channel.DeleteMainContainerByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Returns the Boolean DeleteMainContainerByAttachmentIDResult for plGuid and AttachmentID.
    ''' Compare PermanentDeleteMainContainer, which has an identical signature.
    ''' </summary>
    Public Function DeleteMainContainerByAttachmentID(ByVal plGuid As String, ByVal AttachmentID As Long) As Boolean
        Dim inValue As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequest = New PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequest
        inValue.Body = New PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteMainContainerByAttachmentID(inValue)
        Return retVal.Body.DeleteMainContainerByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Overloads ChangeContainerStatus by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ChangeContainerStatus(ByVal request As PluginWebService.PluginService.ChangeContainerStatusRequest) As PluginWebService.PluginService.ChangeContainerStatusResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.ChangeContainerStatus
        Return MyBase.Channel.ChangeContainerStatus(request)
    End Function
    
    ''' <summary>
    ''' Sends a TLContainerStatus value as NewStatus and returns a Boolean. It identifies the target
    ''' by RecordID alone, whereas GetContainerStatus also requires a TableName.
    ''' </summary>
    Public Function ChangeContainerStatus(ByVal plGuid As String, ByVal RecordID As Long, ByVal NewStatus As PluginWebService.PluginService.TLContainerStatus) As Boolean
        Dim inValue As PluginWebService.PluginService.ChangeContainerStatusRequest = New PluginWebService.PluginService.ChangeContainerStatusRequest
        inValue.Body = New PluginWebService.PluginService.ChangeContainerStatusRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.NewStatus = NewStatus
        Dim retVal As PluginWebService.PluginService.ChangeContainerStatusResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).ChangeContainerStatus(inValue)
        Return retVal.Body.ChangeContainerStatusResult
    End Function
    
    ''' <summary>
    ''' Overloads GetContainerStatus by name. The request form returns the response message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetContainerStatus(ByVal request As PluginWebService.PluginService.GetContainerStatusRequest) As PluginWebService.PluginService.GetContainerStatusResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerStatus
        Return MyBase.Channel.GetContainerStatus(request)
    End Function
    
    ''' <summary>
    ''' Returns the TLContainerStatus from the reply. That is the same type ChangeContainerStatus
    ''' accepts as NewStatus, so a value read here can be passed there unchanged.
    ''' </summary>
    Public Function GetContainerStatus(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String) As PluginWebService.PluginService.TLContainerStatus
        Dim inValue As PluginWebService.PluginService.GetContainerStatusRequest = New PluginWebService.PluginService.GetContainerStatusRequest
        inValue.Body = New PluginWebService.PluginService.GetContainerStatusRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        Dim retVal As PluginWebService.PluginService.GetContainerStatusResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerStatus(inValue)
        Return retVal.Body.GetContainerStatusResult
    End Function
    
    ''' <summary>
    ''' Overloads GetNewContainerURL by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetNewContainerURL(ByVal request As PluginWebService.PluginService.GetNewContainerURLRequest) As PluginWebService.PluginService.GetNewContainerURLResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetNewContainerURL
        Return MyBase.Channel.GetNewContainerURL(request)
    End Function
    
    ''' <summary>
    ''' Passes a CategoryID, not a RecordID, and returns GetNewContainerURLResult as a string.
    ''' GetContainerURL is the counterpart keyed by RecordID.
    ''' </summary>
    Public Function GetNewContainerURL(ByVal plGuid As String, ByVal CategoryID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetNewContainerURLRequest = New PluginWebService.PluginService.GetNewContainerURLRequest
        inValue.Body = New PluginWebService.PluginService.GetNewContainerURLRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.CategoryID = CategoryID
        Dim retVal As PluginWebService.PluginService.GetNewContainerURLResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetNewContainerURL(inValue)
        Return retVal.Body.GetNewContainerURLResult
    End Function
    
    ''' <summary>
    ''' Overloads GetContainerURL by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetContainerURL(ByVal request As PluginWebService.PluginService.GetContainerURLRequest) As PluginWebService.PluginService.GetContainerURLResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerURL
        Return MyBase.Channel.GetContainerURL(request)
    End Function
    
    ''' <summary>
    ''' Returns GetContainerURLResult as a string for RecordID. The string is returned as received,
    ''' without being parsed into a Uri.
    ''' </summary>
    Public Function GetContainerURL(ByVal plGuid As String, ByVal RecordID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetContainerURLRequest = New PluginWebService.PluginService.GetContainerURLRequest
        inValue.Body = New PluginWebService.PluginService.GetContainerURLRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        Dim retVal As PluginWebService.PluginService.GetContainerURLResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerURL(inValue)
        Return retVal.Body.GetContainerURLResult
    End Function
    
    ''' <summary>
    ''' Overloads GetRecordIDByAttachmentID by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRecordIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequest) As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRecordIDByAttachmentID
        Return MyBase.Channel.GetRecordIDByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Maps Attachment_ID plus TableName to the Long GetRecordIDByAttachmentIDResult. That Long is
    ''' the type RecordID has in HasContainerPermission, GetContainerStatus and the other container
    ''' calls.
    ''' </summary>
    Public Function GetRecordIDByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long, ByVal TableName As String) As Long
        Dim inValue As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequest = New PluginWebService.PluginService.GetRecordIDByAttachmentIDRequest
        inValue.Body = New PluginWebService.PluginService.GetRecordIDByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        inValue.Body.TableName = TableName
        Dim retVal As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRecordIDByAttachmentID(inValue)
        Return retVal.Body.GetRecordIDByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetTLTableDef. Its prefix means only interface dispatch reaches it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTLTableDef(ByVal request As PluginWebService.PluginService.GetTLTableDefRequest) As PluginWebService.PluginService.GetTLTableDefResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTLTableDef
        Return MyBase.Channel.GetTLTableDef(request)
    End Function
    
    ''' <summary>
    ''' Returns GetTLTableDefResult as uninterpreted bytes. Apart from the operation it calls, it
    ''' has exactly the shape of GetTableDef.
    ''' </summary>
    Public Function GetTLTableDef(ByVal plGuid As String) As Byte()
        Dim inValue As PluginWebService.PluginService.GetTLTableDefRequest = New PluginWebService.PluginService.GetTLTableDefRequest
        inValue.Body = New PluginWebService.PluginService.GetTLTableDefRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetTLTableDefResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTLTableDef(inValue)
        Return retVal.Body.GetTLTableDefResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSystemSettingValue by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSystemSettingValue(ByVal request As PluginWebService.PluginService.GetSystemSettingValueRequest) As PluginWebService.PluginService.GetSystemSettingValueResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemSettingValue
        Return MyBase.Channel.GetSystemSettingValue(request)
    End Function
    
    ''' <summary>
    ''' Sends one SettingName and returns GetSystemSettingValueResult as a string. Any conversion to
    ''' a number or flag is the caller's job.
    ''' </summary>
    Public Function GetSystemSettingValue(ByVal plGuid As String, ByVal SettingName As String) As String
        Dim inValue As PluginWebService.PluginService.GetSystemSettingValueRequest = New PluginWebService.PluginService.GetSystemSettingValueRequest
        inValue.Body = New PluginWebService.PluginService.GetSystemSettingValueRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.SettingName = SettingName
        Dim retVal As PluginWebService.PluginService.GetSystemSettingValueResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemSettingValue(inValue)
        Return retVal.Body.GetSystemSettingValueResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetCurrentUID, reached through the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCurrentUID(ByVal request As PluginWebService.PluginService.GetCurrentUIDRequest) As PluginWebService.PluginService.GetCurrentUIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCurrentUID
        Return MyBase.Channel.GetCurrentUID(request)
    End Function
    
    ''' <summary>
    ''' Returns a Long from plGuid alone. The value has the same type as the UID argument of
    ''' GetUserName and the UId argument of GetMyPermissionMap.
    ''' </summary>
    Public Function GetCurrentUID(ByVal plGuid As String) As Long
        Dim inValue As PluginWebService.PluginService.GetCurrentUIDRequest = New PluginWebService.PluginService.GetCurrentUIDRequest
        inValue.Body = New PluginWebService.PluginService.GetCurrentUIDRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetCurrentUIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCurrentUID(inValue)
        Return retVal.Body.GetCurrentUIDResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetCurrentWID, reached through the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCurrentWID(ByVal request As PluginWebService.PluginService.GetCurrentWIDRequest) As PluginWebService.PluginService.GetCurrentWIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCurrentWID
        Return MyBase.Channel.GetCurrentWID(request)
    End Function
    
    ''' <summary>
    ''' Returns a Long from plGuid alone. That is the type of the WID parameters of GetSpaceName,
    ''' GetSpaceAdmins and GetSpaceGroups.
    ''' </summary>
    Public Function GetCurrentWID(ByVal plGuid As String) As Long
        Dim inValue As PluginWebService.PluginService.GetCurrentWIDRequest = New PluginWebService.PluginService.GetCurrentWIDRequest
        inValue.Body = New PluginWebService.PluginService.GetCurrentWIDRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetCurrentWIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCurrentWID(inValue)
        Return retVal.Body.GetCurrentWIDResult
    End Function
    
    ''' <summary>
    ''' Overloads GetUserName by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetUserName(ByVal request As PluginWebService.PluginService.GetUserNameRequest) As PluginWebService.PluginService.GetUserNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetUserName
        Return MyBase.Channel.GetUserName(request)
    End Function
    
    ''' <summary>
    ''' Sends a Long UID and returns GetUserNameResult as a string.
    ''' </summary>
    Public Function GetUserName(ByVal plGuid As String, ByVal UID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetUserNameRequest = New PluginWebService.PluginService.GetUserNameRequest
        inValue.Body = New PluginWebService.PluginService.GetUserNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UID = UID
        Dim retVal As PluginWebService.PluginService.GetUserNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetUserName(inValue)
        Return retVal.Body.GetUserNameResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSpaceName by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceName(ByVal request As PluginWebService.PluginService.GetSpaceNameRequest) As PluginWebService.PluginService.GetSpaceNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceName
        Return MyBase.Channel.GetSpaceName(request)
    End Function
    
    ''' <summary>
    ''' Sends a Long WID and returns GetSpaceNameResult as a string. GetGroupName has the same shape
    ''' with a GroupID.
    ''' </summary>
    Public Function GetSpaceName(ByVal plGuid As String, ByVal WID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetSpaceNameRequest = New PluginWebService.PluginService.GetSpaceNameRequest
        inValue.Body = New PluginWebService.PluginService.GetSpaceNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As PluginWebService.PluginService.GetSpaceNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceName(inValue)
        Return retVal.Body.GetSpaceNameResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetWorkshopUploadPath, prefixed like the other single-argument
    ''' operations.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetWorkshopUploadPath(ByVal request As PluginWebService.PluginService.GetWorkshopUploadPathRequest) As PluginWebService.PluginService.GetWorkshopUploadPathResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetWorkshopUploadPath
        Return MyBase.Channel.GetWorkshopUploadPath(request)
    End Function
    
    ''' <summary>
    ''' Returns GetWorkshopUploadPathResult as a string. Unlike GetWorkshopImagesPath, it needs no
    ''' second GUID.
    ''' </summary>
    Public Function GetWorkshopUploadPath(ByVal plGuid As String) As String
        Dim inValue As PluginWebService.PluginService.GetWorkshopUploadPathRequest = New PluginWebService.PluginService.GetWorkshopUploadPathRequest
        inValue.Body = New PluginWebService.PluginService.GetWorkshopUploadPathRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetWorkshopUploadPathResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetWorkshopUploadPath(inValue)
        Return retVal.Body.GetWorkshopUploadPathResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetContainerStatusList.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetContainerStatusList(ByVal request As PluginWebService.PluginService.GetContainerStatusListRequest) As PluginWebService.PluginService.GetContainerStatusListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerStatusList
        Return MyBase.Channel.GetContainerStatusList(request)
    End Function
    
    ''' <summary>
    ''' Returns the reply's ArrayOfString type, not a plain String() array. The Global prefix
    ''' resolves the type from the root namespace, so a nested namespace named PluginWebService
    ''' cannot shadow it.
    ''' </summary>
    Public Function GetContainerStatusList(ByVal plGuid As String) As Global.PluginWebService.PluginService.ArrayOfString
        Dim inValue As PluginWebService.PluginService.GetContainerStatusListRequest = New PluginWebService.PluginService.GetContainerStatusListRequest
        inValue.Body = New PluginWebService.PluginService.GetContainerStatusListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetContainerStatusListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerStatusList(inValue)
        Return retVal.Body.GetContainerStatusListResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetDateTypeList.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetDateTypeList(ByVal request As PluginWebService.PluginService.GetDateTypeListRequest) As PluginWebService.PluginService.GetDateTypeListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetDateTypeList
        Return MyBase.Channel.GetDateTypeList(request)
    End Function
    
    ''' <summary>
    ''' Uses the same plGuid-only request and ArrayOfString result as GetContainerStatusList but
    ''' calls a different operation.
    ''' </summary>
    Public Function GetDateTypeList(ByVal plGuid As String) As Global.PluginWebService.PluginService.ArrayOfString
        Dim inValue As PluginWebService.PluginService.GetDateTypeListRequest = New PluginWebService.PluginService.GetDateTypeListRequest
        inValue.Body = New PluginWebService.PluginService.GetDateTypeListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetDateTypeListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetDateTypeList(inValue)
        Return retVal.Body.GetDateTypeListResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetMySpaceList.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetMySpaceList(ByVal request As PluginWebService.PluginService.GetMySpaceListRequest) As PluginWebService.PluginService.GetMySpaceListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMySpaceList
        Return MyBase.Channel.GetMySpaceList(request)
    End Function
    
    ''' <summary>
    ''' Returns bytes, while the other plGuid-only list wrappers return ArrayOfLong, ArrayOfString
    ''' or THUserData(), so the caller must decode them.
    ''' </summary>
    Public Function GetMySpaceList(ByVal plGuid As String) As Byte()
        Dim inValue As PluginWebService.PluginService.GetMySpaceListRequest = New PluginWebService.PluginService.GetMySpaceListRequest
        inValue.Body = New PluginWebService.PluginService.GetMySpaceListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetMySpaceListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMySpaceList(inValue)
        Return retVal.Body.GetMySpaceListResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetAttachableObjects.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetAttachableObjects(ByVal request As PluginWebService.PluginService.GetAttachableObjectsRequest) As PluginWebService.PluginService.GetAttachableObjectsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetAttachableObjects
        Return MyBase.Channel.GetAttachableObjects(request)
    End Function
    
    ''' <summary>
    ''' Returns a single string, GetAttachableObjectsResult, rather than an array. Splitting or
    ''' parsing it is the caller's task.
    ''' </summary>
    Public Function GetAttachableObjects(ByVal plGuid As String) As String
        Dim inValue As PluginWebService.PluginService.GetAttachableObjectsRequest = New PluginWebService.PluginService.GetAttachableObjectsRequest
        inValue.Body = New PluginWebService.PluginService.GetAttachableObjectsRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetAttachableObjectsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetAttachableObjects(inValue)
        Return retVal.Body.GetAttachableObjectsResult
    End Function
    
    ''' <summary>
    ''' Overloads GetGroupName by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetGroupName(ByVal request As PluginWebService.PluginService.GetGroupNameRequest) As PluginWebService.PluginService.GetGroupNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetGroupName
        Return MyBase.Channel.GetGroupName(request)
    End Function
    
    ''' <summary>
    ''' Sends a Long GroupID and returns GetGroupNameResult as a string. GroupID has the type
    ''' GetGroupPermissionMap also takes.
    ''' </summary>
    Public Function GetGroupName(ByVal plGuid As String, ByVal GroupID As Long) As String
        Dim inValue As PluginWebService.PluginService.GetGroupNameRequest = New PluginWebService.PluginService.GetGroupNameRequest
        inValue.Body = New PluginWebService.PluginService.GetGroupNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.GroupID = GroupID
        Dim retVal As PluginWebService.PluginService.GetGroupNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetGroupName(inValue)
        Return retVal.Body.GetGroupNameResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetSpaceUsers.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSpaceUsers(ByVal request As PluginWebService.PluginService.GetSpaceUsersRequest) As PluginWebService.PluginService.GetSpaceUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceUsers
        Return MyBase.Channel.GetSpaceUsers(request)
    End Function
    
    ''' <summary>
    ''' Returns a THUserData() array. It is the only wrapper here whose result is a VB array of an
    ''' element type other than Byte.
    ''' </summary>
    Public Function GetSpaceUsers(ByVal plGuid As String) As PluginWebService.PluginService.THUserData()
        Dim inValue As PluginWebService.PluginService.GetSpaceUsersRequest = New PluginWebService.PluginService.GetSpaceUsersRequest
        inValue.Body = New PluginWebService.PluginService.GetSpaceUsersRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetSpaceUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceUsers(inValue)
        Return retVal.Body.GetSpaceUsersResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSpaceAdmins by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceAdmins(ByVal request As PluginWebService.PluginService.GetSpaceAdminsRequest) As PluginWebService.PluginService.GetSpaceAdminsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceAdmins
        Return MyBase.Channel.GetSpaceAdmins(request)
    End Function
    
    ''' <summary>
    ''' Returns an ArrayOfLong for the given WID.
    ''' </summary>
    Public Function GetSpaceAdmins(ByVal plGuid As String, ByVal WID As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetSpaceAdminsRequest = New PluginWebService.PluginService.GetSpaceAdminsRequest
        inValue.Body = New PluginWebService.PluginService.GetSpaceAdminsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As PluginWebService.PluginService.GetSpaceAdminsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceAdmins(inValue)
        Return retVal.Body.GetSpaceAdminsResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSystemAdmins by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSystemAdmins(ByVal request As PluginWebService.PluginService.GetSystemAdminsRequest) As PluginWebService.PluginService.GetSystemAdminsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemAdmins
        Return MyBase.Channel.GetSystemAdmins(request)
    End Function
    
    ''' <summary>
    ''' Takes a Long UserId rather than a WID and returns an ArrayOfLong.
    ''' </summary>
    Public Function GetSystemAdmins(ByVal plGuid As String, ByVal UserId As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetSystemAdminsRequest = New PluginWebService.PluginService.GetSystemAdminsRequest
        inValue.Body = New PluginWebService.PluginService.GetSystemAdminsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UserId = UserId
        Dim retVal As PluginWebService.PluginService.GetSystemAdminsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemAdmins(inValue)
        Return retVal.Body.GetSystemAdminsResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSpaceGroups by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceGroups(ByVal request As PluginWebService.PluginService.GetSpaceGroupsRequest) As PluginWebService.PluginService.GetSpaceGroupsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceGroups
        Return MyBase.Channel.GetSpaceGroups(request)
    End Function
    
    ''' <summary>
    ''' Has the same shape as GetSpaceAdmins, plGuid and WID in and ArrayOfLong out, so swapping one
    ''' method name for the other compiles silently.
    ''' </summary>
    Public Function GetSpaceGroups(ByVal plGuid As String, ByVal WID As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetSpaceGroupsRequest = New PluginWebService.PluginService.GetSpaceGroupsRequest
        inValue.Body = New PluginWebService.PluginService.GetSpaceGroupsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As PluginWebService.PluginService.GetSpaceGroupsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceGroups(inValue)
        Return retVal.Body.GetSpaceGroupsResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetMyGroups.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetMyGroups(ByVal request As PluginWebService.PluginService.GetMyGroupsRequest) As PluginWebService.PluginService.GetMyGroupsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMyGroups
        Return MyBase.Channel.GetMyGroups(request)
    End Function
    
    ''' <summary>
    ''' Returns an ArrayOfLong from plGuid alone. Compare GetSpaceGroups, which takes an explicit
    ''' WID.
    ''' </summary>
    Public Function GetMyGroups(ByVal plGuid As String) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetMyGroupsRequest = New PluginWebService.PluginService.GetMyGroupsRequest
        inValue.Body = New PluginWebService.PluginService.GetMyGroupsRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetMyGroupsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMyGroups(inValue)
        Return retVal.Body.GetMyGroupsResult
    End Function
    
    ''' <summary>
    ''' Overloads GetMyPermissionMap by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetMyPermissionMap(ByVal request As PluginWebService.PluginService.GetMyPermissionMapRequest) As PluginWebService.PluginService.GetMyPermissionMapResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMyPermissionMap
        Return MyBase.Channel.GetMyPermissionMap(request)
    End Function
    
    ''' <summary>
    ''' Takes a Long UId and returns an ArrayOfLong.
    ''' </summary>
    Public Function GetMyPermissionMap(ByVal plGuid As String, ByVal UId As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetMyPermissionMapRequest = New PluginWebService.PluginService.GetMyPermissionMapRequest
        inValue.Body = New PluginWebService.PluginService.GetMyPermissionMapRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UId = UId
        Dim retVal As PluginWebService.PluginService.GetMyPermissionMapResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMyPermissionMap(inValue)
        Return retVal.Body.GetMyPermissionMapResult
    End Function
    
    ''' <summary>
    ''' Overloads GetGroupPermissionMap by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetGroupPermissionMap(ByVal request As PluginWebService.PluginService.GetGroupPermissionMapRequest) As PluginWebService.PluginService.GetGroupPermissionMapResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetGroupPermissionMap
        Return MyBase.Channel.GetGroupPermissionMap(request)
    End Function
    
    ''' <summary>
    ''' Returns the same result type as GetMyPermissionMap but is keyed by GroupID instead of UId.
    ''' </summary>
    Public Function GetGroupPermissionMap(ByVal plGuid As String, ByVal GroupID As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetGroupPermissionMapRequest = New PluginWebService.PluginService.GetGroupPermissionMapRequest
        inValue.Body = New PluginWebService.PluginService.GetGroupPermissionMapRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.GroupID = GroupID
        Dim retVal As PluginWebService.PluginService.GetGroupPermissionMapResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetGroupPermissionMap(inValue)
        Return retVal.Body.GetGroupPermissionMapResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetSystemOnlineUsers.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSystemOnlineUsers(ByVal request As PluginWebService.PluginService.GetSystemOnlineUsersRequest) As PluginWebService.PluginService.GetSystemOnlineUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemOnlineUsers
        Return MyBase.Channel.GetSystemOnlineUsers(request)
    End Function
    
    ''' <summary>
    ''' Returns an ArrayOfLong from plGuid alone.
    ''' </summary>
    Public Function GetSystemOnlineUsers(ByVal plGuid As String) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetSystemOnlineUsersRequest = New PluginWebService.PluginService.GetSystemOnlineUsersRequest
        inValue.Body = New PluginWebService.PluginService.GetSystemOnlineUsersRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetSystemOnlineUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemOnlineUsers(inValue)
        Return retVal.Body.GetSystemOnlineUsersResult
    End Function
    
    ''' <summary>
    ''' Overloads GetSpaceOnlineUsers by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceOnlineUsers(ByVal request As PluginWebService.PluginService.GetSpaceOnlineUsersRequest) As PluginWebService.PluginService.GetSpaceOnlineUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceOnlineUsers
        Return MyBase.Channel.GetSpaceOnlineUsers(request)
    End Function
    
    ''' <summary>
    ''' Takes a UserId rather than a WID, like GetSystemAdmins, and returns an ArrayOfLong.
    ''' </summary>
    Public Function GetSpaceOnlineUsers(ByVal plGuid As String, ByVal UserId As Long) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetSpaceOnlineUsersRequest = New PluginWebService.PluginService.GetSpaceOnlineUsersRequest
        inValue.Body = New PluginWebService.PluginService.GetSpaceOnlineUsersRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UserId = UserId
        Dim retVal As PluginWebService.PluginService.GetSpaceOnlineUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceOnlineUsers(inValue)
        Return retVal.Body.GetSpaceOnlineUsersResult
    End Function
    
    ''' <summary>
    ''' Contract member for GetActiveSpaceGismos.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetActiveSpaceGismos(ByVal request As PluginWebService.PluginService.GetActiveSpaceGismosRequest) As PluginWebService.PluginService.GetActiveSpaceGismosResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetActiveSpaceGismos
        Return MyBase.Channel.GetActiveSpaceGismos(request)
    End Function
    
    ''' <summary>
    ''' Returns an ArrayOfLong from plGuid alone, like GetMyGroups and GetSystemOnlineUsers.
    ''' </summary>
    Public Function GetActiveSpaceGismos(ByVal plGuid As String) As Global.PluginWebService.PluginService.ArrayOfLong
        Dim inValue As PluginWebService.PluginService.GetActiveSpaceGismosRequest = New PluginWebService.PluginService.GetActiveSpaceGismosRequest
        inValue.Body = New PluginWebService.PluginService.GetActiveSpaceGismosRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As PluginWebService.PluginService.GetActiveSpaceGismosResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetActiveSpaceGismos(inValue)
        Return retVal.Body.GetActiveSpaceGismosResult
    End Function
    
    ''' <summary>
    ''' Overloads GetWorkshopImagesPath by name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetWorkshopImagesPath(ByVal request As PluginWebService.PluginService.GetWorkshopImagesPathRequest) As PluginWebService.PluginService.GetWorkshopImagesPathResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetWorkshopImagesPath
        Return MyBase.Channel.GetWorkshopImagesPath(request)
    End Function
    
    ''' <summary>
    ''' Sends WorkshopGUID as a second string beside plGuid. Both are plain strings, so passing them
    ''' in the wrong order compiles, and only the service can notice.
    ''' </summary>
    Public Function GetWorkshopImagesPath(ByVal plGuid As String, ByVal WorkshopGUID As String) As String
        Dim inValue As PluginWebService.PluginService.GetWorkshopImagesPathRequest = New PluginWebService.PluginService.GetWorkshopImagesPathRequest
        inValue.Body = New PluginWebService.PluginService.GetWorkshopImagesPathRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WorkshopGUID = WorkshopGUID
        Dim retVal As PluginWebService.PluginService.GetWorkshopImagesPathResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetWorkshopImagesPath(inValue)
        Return retVal.Body.GetWorkshopImagesPathResult
    End Function
End Class
