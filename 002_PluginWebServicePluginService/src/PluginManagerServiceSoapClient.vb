''' <summary>
''' Acts as a client proxy for a SOAP plugin-manager service, with every operation reachable two
''' ways. One way is an interface member that takes a request message and passes it unchanged to the
''' channel supplied by ClientBase. The other is a public method that takes plain arguments. That
''' method creates a request, gives it a new body, and copies each argument into a body field. It
''' then calls the interface member through a cast of Me and returns the single result field from
''' the response body. The class keeps no state of its own beyond what ClientBase holds, so any call
''' may follow any other once an instance has been built.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class PluginManagerServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of PluginWebService.PluginService.PluginManagerServiceSoap)
    Implements PluginWebService.PluginService.PluginManagerServiceSoap
    
    ''' <summary>
    ''' Takes both binding and address from the application configuration entry for this contract;
    ''' nothing in code picks the server, so changing the target means editing configuration.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Picks one configured endpoint by its name, which lets a configuration holding several
    ''' endpoints for this contract choose between them; the name must match an endpoint entry or
    ''' construction fails.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the binding settings of the named configuration entry but sends calls to the address
    ''' given as a string instead of the configured one, so one set of settings can point at
    ''' different servers.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string overload except the address arrives as a ready EndpointAddress, which can
    ''' carry identity and headers as well as the URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Skips configuration entirely: binding and address both come from the caller, so this path
    ''' works even when the application has no endpoint entry for the contract.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Interface side of GetCompanyName, hidden from ordinary member lists by the Advanced
    ''' browsable state; it hands the whole request message to the channel, which serialises it,
    ''' sends it, and blocks until the reply or a fault arrives.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCompanyName(ByVal request As GetCompanyNameRequest) As GetCompanyNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCompanyName
        ' ClientBase opens the channel on first use if it is not open yet; once that channel has
        ' faulted, this and every later call on the same instance fail, so a new client is needed
        ' after a fault.
        Return MyBase.Channel.GetCompanyName(request)
    End Function
    
    ''' <summary>
    ''' Plain-argument form: the caller passes only the plugin GUID string and receives the
    ''' service's string, with all message wrapping done here.
    ''' </summary>
    Public Function GetCompanyName(ByVal plGUID As String) As String
        Dim inValue As GetCompanyNameRequest = New GetCompanyNameRequest
        ' The body is assigned before any of its fields, so the field writes that follow always
        ' land on the object created on this line.
        inValue.Body = New GetCompanyNameRequestBody
        inValue.Body.plGUID = plGUID
        ' Casting Me to the service interface routes the call to whichever member implements
        ' GetCompanyName, which here is the renamed method above, rather than back into this
        ' overload.
        Dim retVal As GetCompanyNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCompanyName(inValue)
        ' If the reply came back with no body, this dereference throws NullReferenceException
        ' instead of returning Nothing; the same holds for every result read from Body in this
        ' class.
        Return retVal.Body.GetCompanyNameResult
    End Function
    
    ''' <summary>
    ''' This interface member keeps the operation's own name, so DeleteRow exists as two overloads:
    ''' an argument of type DeleteRowRequest selects this one, and the five plain values select the
    ''' next.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteRow(ByVal request As DeleteRowRequest) As DeleteRowResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteRow
        Return MyBase.Channel.DeleteRow(request)
    End Function
    
    ''' <summary>
    ''' All five values go into the body unchanged with no checks on the client, so an empty table
    ''' name or a RecordID of zero is sent as is; the Boolean returned is the service's own answer.
    ''' </summary>
    Public Function DeleteRow(ByVal plGuid As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal bSingleItem As Boolean) As Boolean
        Dim inValue As DeleteRowRequest = New DeleteRowRequest
        inValue.Body = New DeleteRowRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.TableName = TableName
        inValue.Body.FiledName = FiledName
        inValue.Body.RecordID = RecordID
        inValue.Body.bSingleItem = bSingleItem
        ' The interface cast resolves to the DeleteRow(DeleteRowRequest) overload above, because
        ' that overload is the member bound to the interface method.
        Dim retVal As DeleteRowResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteRow(inValue)
        Return retVal.Body.DeleteRowResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetExternalItemLink; the request is passed on as received and the typed
    ''' response is returned to the wrapper below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetExternalItemLink(ByVal request As GetExternalItemLinkRequest) As GetExternalItemLinkResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetExternalItemLink
        Return MyBase.Channel.GetExternalItemLink(request)
    End Function
    
    ''' <summary>
    ''' The whole WSGetItemRequest becomes the body's only field, and its contents are read when the
    ''' message is serialised for sending; the link comes back as a string.
    ''' </summary>
    Public Function GetExternalItemLink(ByVal dataRequest As WSGetItemRequest) As String
        Dim inValue As GetExternalItemLinkRequest = New GetExternalItemLinkRequest
        inValue.Body = New GetExternalItemLinkRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As GetExternalItemLinkResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetExternalItemLink(inValue)
        Return retVal.Body.GetExternalItemLinkResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so a SetItemVisibityRequest argument picks this overload and an
    ''' item request plus a visibility type picks the Sub below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SetItemVisibity(ByVal request As SetItemVisibityRequest) As SetItemVisibityResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SetItemVisibity
        Return MyBase.Channel.SetItemVisibity(request)
    End Function
    
    ''' <summary>
    ''' Sub form: the response is received but not returned, so a caller learns of failure only
    ''' through an exception raised by the channel.
    ''' </summary>
    Public Sub SetItemVisibity(ByVal dataRequest As WSGetItemRequest, ByVal VisibilityType As WSVisibilityType)
        Dim inValue As SetItemVisibityRequest = New SetItemVisibityRequest
        inValue.Body = New SetItemVisibityRequestBody
        inValue.Body.dataRequest = dataRequest
        inValue.Body.VisibilityType = VisibilityType
        ' The interface method returns a response message, so this Sub still waits for the service
        ' to reply before it ends, even though retVal is not used afterwards.
        Dim retVal As SetItemVisibityResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SetItemVisibity(inValue)
    End Sub
    
    ''' <summary>
    ''' Interface side of GetItemPermissionType; forwards the request message unchanged and returns
    ''' the reply message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetItemPermissionType(ByVal request As GetItemPermissionTypeRequest) As GetItemPermissionTypeResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetItemPermissionType
        Return MyBase.Channel.GetItemPermissionType(request)
    End Function
    
    ''' <summary>
    ''' Reads an item's level using WSGetItemRequestPermission, not the WSGetItemRequest used by
    ''' SetItemVisibity, and returns the same WSVisibilityType enum that SetItemPermissionType
    ''' accepts.
    ''' </summary>
    Public Function GetItemPermissionType(ByVal dataRequest As WSGetItemRequestPermission) As WSVisibilityType
        Dim inValue As GetItemPermissionTypeRequest = New GetItemPermissionTypeRequest
        inValue.Body = New GetItemPermissionTypeRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As GetItemPermissionTypeResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetItemPermissionType(inValue)
        Return retVal.Body.GetItemPermissionTypeResult
    End Function
    
    ''' <summary>
    ''' Keeps the operation name, so SetItemPermissionType is overloaded here: a request message
    ''' selects this member, and a permission request plus a level selects the Sub below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SetItemPermissionType(ByVal request As SetItemPermissionTypeRequest) As SetItemPermissionTypeResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SetItemPermissionType
        Return MyBase.Channel.SetItemPermissionType(request)
    End Function
    
    ''' <summary>
    ''' Write counterpart of GetItemPermissionType: it takes the same request type and sends the
    ''' level in a body field named VisibilityType; the reply is awaited and then dropped.
    ''' </summary>
    Public Sub SetItemPermissionType(ByVal dataRequest As WSGetItemRequestPermission, ByVal VisibilityType As WSVisibilityType)
        Dim inValue As SetItemPermissionTypeRequest = New SetItemPermissionTypeRequest
        inValue.Body = New SetItemPermissionTypeRequestBody
        inValue.Body.dataRequest = dataRequest
        inValue.Body.VisibilityType = VisibilityType
        Dim retVal As SetItemPermissionTypeResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SetItemPermissionType(inValue)
    End Sub
    
    ''' <summary>
    ''' Interface side of GetRecords; passes the request straight to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetRecords(ByVal request As GetRecordsRequest) As GetRecordsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRecords
        Return MyBase.Channel.GetRecords(request)
    End Function
    
    ''' <summary>
    ''' Shares its result type, WSGetDataResponse, with GetRecordsEx; only the request type differs,
    ''' so code that reads results can serve both calls.
    ''' </summary>
    Public Function GetRecords(ByVal dataRequest As WSGetDataRequest) As WSGetDataResponse
        Dim inValue As GetRecordsRequest = New GetRecordsRequest
        inValue.Body = New GetRecordsRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As GetRecordsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRecords(inValue)
        Return retVal.Body.GetRecordsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetRecordsEx(ByVal request As GetRecordsExRequest) As GetRecordsExResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRecordsEx
        Return MyBase.Channel.GetRecordsEx(request)
    End Function
    
    ''' <summary>
    ''' Takes WSGetDataRequestEx in place of WSGetDataRequest but yields the same WSGetDataResponse
    ''' as GetRecords, so moving between the two changes only how the request is built.
    ''' </summary>
    Public Function GetRecordsEx(ByVal dataRequest As WSGetDataRequestEx) As WSGetDataResponse
        Dim inValue As GetRecordsExRequest = New GetRecordsExRequest
        inValue.Body = New GetRecordsExRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As GetRecordsExResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRecordsEx(inValue)
        Return retVal.Body.GetRecordsExResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so GetRowsDSPlugin is overloaded: one request message, or six
    ''' separate values for the wrapper below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRowsDSPlugin(ByVal request As GetRowsDSPluginRequest) As GetRowsDSPluginResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRowsDSPlugin
        Return MyBase.Channel.GetRowsDSPlugin(request)
    End Function
    
    ''' <summary>
    ''' The widest call in this client: six values, including a whole TLTableConditionList, produce
    ''' one string that is returned exactly as received with no parsing here.
    ''' </summary>
    Public Function GetRowsDSPlugin(ByVal plGuid As String, ByVal PluginName As String, ByVal TableName As String, ByVal FiledName As String, ByVal RecordID As Long, ByVal TLTableConditionList As TLTableConditionList) As String
        Dim inValue As GetRowsDSPluginRequest = New GetRowsDSPluginRequest
        inValue.Body = New GetRowsDSPluginRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.PluginName = PluginName
        inValue.Body.TableName = TableName
        inValue.Body.FiledName = FiledName
        inValue.Body.RecordID = RecordID
        ' The parameter has the same name as its type, TLTableConditionList; inside this method
        ' the name refers to the parameter, so the right-hand side is the caller's value.
        inValue.Body.TLTableConditionList = TLTableConditionList
        Dim retVal As GetRowsDSPluginResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRowsDSPlugin(inValue)
        Return retVal.Body.GetRowsDSPluginResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetTableDef; the byte payload travels inside the reply message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTableDef(ByVal request As GetTableDefRequest) As GetTableDefResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTableDef
        Return MyBase.Channel.GetTableDef(request)
    End Function
    
    ''' <summary>
    ''' Returns the raw byte array from the response body; its layout is set by the service and is
    ''' not interpreted here, so callers need their own reader for it.
    ''' </summary>
    Public Function GetTableDef(ByVal plGuid As String) As Byte()
        Dim inValue As GetTableDefRequest = New GetTableDefRequest
        inValue.Body = New GetTableDefRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetTableDefResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTableDef(inValue)
        Return retVal.Body.GetTableDefResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so a GetRowsDSSchemaRequest selects this member and two strings
    ''' select the wrapper below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRowsDSSchema(ByVal request As GetRowsDSSchemaRequest) As GetRowsDSSchemaResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRowsDSSchema
        Return MyBase.Channel.GetRowsDSSchema(request)
    End Function
    
    ''' <summary>
    ''' Sends the same plGuid and TableName values that GetRowsDSPlugin also sends, and returns the
    ''' service's string unchanged.
    ''' </summary>
    Public Function GetRowsDSSchema(ByVal plGuid As String, ByVal TableName As String) As String
        Dim inValue As GetRowsDSSchemaRequest = New GetRowsDSSchemaRequest
        inValue.Body = New GetRowsDSSchemaRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.TableName = TableName
        Dim retVal As GetRowsDSSchemaResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRowsDSSchema(inValue)
        Return retVal.Body.GetRowsDSSchemaResult
    End Function
    
    ''' <summary>
    ''' Interface side of SaveTable; forwards the message and returns a reply the wrapper does not
    ''' pass on.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_SaveTable(ByVal request As SaveTableRequest) As SaveTableResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SaveTable
        Return MyBase.Channel.SaveTable(request)
    End Function
    
    ''' <summary>
    ''' SaveTable and SaveRecord both take a WSSaveDataRequest, but only SaveRecord hands back a
    ''' WSSaveDataResponse; this Sub waits for the reply and then drops it.
    ''' </summary>
    Public Sub SaveTable(ByVal SaveData As WSSaveDataRequest)
        Dim inValue As SaveTableRequest = New SaveTableRequest
        inValue.Body = New SaveTableRequestBody
        inValue.Body.SaveData = SaveData
        Dim retVal As SaveTableResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SaveTable(inValue)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_SaveRecord(ByVal request As SaveRecordRequest) As SaveRecordResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SaveRecord
        Return MyBase.Channel.SaveRecord(request)
    End Function
    
    ''' <summary>
    ''' Same input as SaveTable; the WSSaveDataResponse inside the reply body is returned, so use
    ''' this call when the caller needs the outcome of the save.
    ''' </summary>
    Public Function SaveRecord(ByVal SaveData As WSSaveDataRequest) As WSSaveDataResponse
        Dim inValue As SaveRecordRequest = New SaveRecordRequest
        inValue.Body = New SaveRecordRequestBody
        inValue.Body.SaveData = SaveData
        Dim retVal As SaveRecordResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SaveRecord(inValue)
        Return retVal.Body.SaveRecordResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetPluginName; the request message is forwarded unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginName(ByVal request As GetPluginNameRequest) As GetPluginNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginName
        Return MyBase.Channel.GetPluginName(request)
    End Function
    
    ''' <summary>
    ''' Looks up a name string from the plugin GUID alone; GetPluginNameByAttachmentID further down
    ''' gets a name from an attachment ID as well.
    ''' </summary>
    Public Function GetPluginName(ByVal plGuid As String) As String
        Dim inValue As GetPluginNameRequest = New GetPluginNameRequest
        inValue.Body = New GetPluginNameRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetPluginNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginName(inValue)
        Return retVal.Body.GetPluginNameResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetPluginVersion; the channel returns the typed reply message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginVersion(ByVal request As GetPluginVersionRequest) As GetPluginVersionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginVersion
        Return MyBase.Channel.GetPluginVersion(request)
    End Function
    
    ''' <summary>
    ''' The version arrives as an Integer already typed in the response body, so no string parsing
    ''' happens here; GetPluginVersionByAttachmentID also returns an Integer but is keyed by an
    ''' attachment ID.
    ''' </summary>
    Public Function GetPluginVersion(ByVal plGuid As String) As Integer
        Dim inValue As GetPluginVersionRequest = New GetPluginVersionRequest
        inValue.Body = New GetPluginVersionRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetPluginVersionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginVersion(inValue)
        Return retVal.Body.GetPluginVersionResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetSubDomain.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSubDomain(ByVal request As GetSubDomainRequest) As GetSubDomainResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSubDomain
        Return MyBase.Channel.GetSubDomain(request)
    End Function
    
    ''' <summary>
    ''' Only the plugin GUID is sent; the string that comes back is returned unchanged.
    ''' </summary>
    Public Function GetSubDomain(ByVal plGuid As String) As String
        Dim inValue As GetSubDomainRequest = New GetSubDomainRequest
        inValue.Body = New GetSubDomainRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetSubDomainResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSubDomain(inValue)
        Return retVal.Body.GetSubDomainResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetPluginIcon.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPluginIcon(ByVal request As GetPluginIconRequest) As GetPluginIconResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginIcon
        Return MyBase.Channel.GetPluginIcon(request)
    End Function
    
    ''' <summary>
    ''' The icon comes back as a String, not a byte array, unlike GetUserPicture, which returns
    ''' Byte(); treat the two results differently.
    ''' </summary>
    Public Function GetPluginIcon(ByVal plGuid As String) As String
        Dim inValue As GetPluginIconRequest = New GetPluginIconRequest
        inValue.Body = New GetPluginIconRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetPluginIconResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginIcon(inValue)
        Return retVal.Body.GetPluginIconResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so a request message selects this member and a GUID plus a
    ''' permission name select the Sub below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeletePluginPermissionID(ByVal request As DeletePluginPermissionIDRequest) As DeletePluginPermissionIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeletePluginPermissionID
        Return MyBase.Channel.DeletePluginPermissionID(request)
    End Function
    
    ''' <summary>
    ''' The permission is named by the string Permission_Name, not by a number; the Sub gives back
    ''' nothing, so success is assumed unless the channel throws.
    ''' </summary>
    Public Sub DeletePluginPermissionID(ByVal plGuid As String, ByVal Permission_Name As String)
        Dim inValue As DeletePluginPermissionIDRequest = New DeletePluginPermissionIDRequest
        inValue.Body = New DeletePluginPermissionIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Permission_Name = Permission_Name
        Dim retVal As DeletePluginPermissionIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeletePluginPermissionID(inValue)
    End Sub
    
    ''' <summary>
    ''' Interface side of SendMail; the whole mail object rides inside the request body.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_SendMail(ByVal request As SendMailRequest) As SendMailResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.SendMail
        Return MyBase.Channel.SendMail(request)
    End Function
    
    ''' <summary>
    ''' The WSMailData object is the body's only field; the call returns once the service replies,
    ''' and its response carries nothing back to the caller.
    ''' </summary>
    Public Sub SendMail(ByVal MailData As WSMailData)
        Dim inValue As SendMailRequest = New SendMailRequest
        inValue.Body = New SendMailRequestBody
        inValue.Body.MailData = MailData
        Dim retVal As SendMailResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).SendMail(inValue)
    End Sub
    
    ''' <summary>
    ''' Keeps its operation name, so CheckPluginPermission is overloaded by argument type: a request
    ''' message or two strings.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CheckPluginPermission(ByVal request As CheckPluginPermissionRequest) As CheckPluginPermissionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.CheckPluginPermission
        Return MyBase.Channel.CheckPluginPermission(request)
    End Function
    
    ''' <summary>
    ''' Takes the same plGuid and Permission_Name pair as DeletePluginPermissionID and returns the
    ''' service's Boolean answer for that permission.
    ''' </summary>
    Public Function CheckPluginPermission(ByVal plGuid As String, ByVal Permission_Name As String) As Boolean
        Dim inValue As CheckPluginPermissionRequest = New CheckPluginPermissionRequest
        inValue.Body = New CheckPluginPermissionRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Permission_Name = Permission_Name
        Dim retVal As CheckPluginPermissionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).CheckPluginPermission(inValue)
        Return retVal.Body.CheckPluginPermissionResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetPermissionID.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetPermissionID(ByVal request As GetPermissionIDRequest) As GetPermissionIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPermissionID
        Return MyBase.Channel.GetPermissionID(request)
    End Function
    
    ''' <summary>
    ''' Resolves a WSPermissionData into a Long, while HasContainerPermission and
    ''' GetContainerPermission take PermissionID as a String, so a caller passing this result there
    ''' has to convert it first.
    ''' </summary>
    Public Function GetPermissionID(ByVal dataRequest As WSPermissionData) As Long
        Dim inValue As GetPermissionIDRequest = New GetPermissionIDRequest
        inValue.Body = New GetPermissionIDRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As GetPermissionIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPermissionID(inValue)
        Return retVal.Body.GetPermissionIDResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so a request message picks this member and four plain values pick
    ''' the wrapper below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function HasContainerPermission(ByVal request As HasContainerPermissionRequest) As HasContainerPermissionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.HasContainerPermission
        Return MyBase.Channel.HasContainerPermission(request)
    End Function
    
    ''' <summary>
    ''' Sends plGuid, RecordID, TableName and PermissionID in that order; GetContainerPermission
    ''' sends the same four values and also returns a Boolean.
    ''' </summary>
    Public Function HasContainerPermission(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String) As Boolean
        Dim inValue As HasContainerPermissionRequest = New HasContainerPermissionRequest
        inValue.Body = New HasContainerPermissionRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        inValue.Body.PermissionID = PermissionID
        Dim retVal As HasContainerPermissionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).HasContainerPermission(inValue)
        Return retVal.Body.HasContainerPermissionResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; the reply type differs from HasContainerPermission's, even though
    ''' both carry a Boolean result.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetContainerPermission(ByVal request As GetContainerPermissionRequest) As GetContainerPermissionResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerPermission
        Return MyBase.Channel.GetContainerPermission(request)
    End Function
    
    ''' <summary>
    ''' Same signature as HasContainerPermission, so swapping one call for the other still compiles;
    ''' only the service operation that runs differs, so choose by name.
    ''' </summary>
    Public Function GetContainerPermission(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String, ByVal PermissionID As String) As Boolean
        Dim inValue As GetContainerPermissionRequest = New GetContainerPermissionRequest
        inValue.Body = New GetContainerPermissionRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        inValue.Body.PermissionID = PermissionID
        Dim retVal As GetContainerPermissionResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerPermission(inValue)
        Return retVal.Body.GetContainerPermissionResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so a request message selects this member and a GUID plus an
    ''' attachment ID select the wrapper below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginIDByAttachmentID(ByVal request As GetPluginIDByAttachmentIDRequest) As GetPluginIDByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginIDByAttachmentID
        Return MyBase.Channel.GetPluginIDByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Maps an attachment ID to a Long; the body field is spelled Attachment_ID, while
    ''' GetPluginNameByAttachmentID uses AttachmentID, so copy field names exactly when adding
    ''' similar calls.
    ''' </summary>
    Public Function GetPluginIDByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long) As Long
        Dim inValue As GetPluginIDByAttachmentIDRequest = New GetPluginIDByAttachmentIDRequest
        inValue.Body = New GetPluginIDByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        Dim retVal As GetPluginIDByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginIDByAttachmentID(inValue)
        Return retVal.Body.GetPluginIDByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetPluginVersionByAttachmentID; forwards the request unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginVersionByAttachmentID(ByVal request As GetPluginVersionByAttachmentIDRequest) As GetPluginVersionByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginVersionByAttachmentID
        Return MyBase.Channel.GetPluginVersionByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Same inputs and field spelling as GetPluginIDByAttachmentID, but the result is an Integer
    ''' version, matching what GetPluginVersion returns.
    ''' </summary>
    Public Function GetPluginVersionByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long) As Integer
        Dim inValue As GetPluginVersionByAttachmentIDRequest = New GetPluginVersionByAttachmentIDRequest
        inValue.Body = New GetPluginVersionByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        Dim retVal As GetPluginVersionByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginVersionByAttachmentID(inValue)
        Return retVal.Body.GetPluginVersionByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetPluginNameByAttachmentID(ByVal request As GetPluginNameByAttachmentIDRequest) As GetPluginNameByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetPluginNameByAttachmentID
        Return MyBase.Channel.GetPluginNameByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Same lookup key as the two calls above, but here both the parameter and the body field are
    ''' spelled AttachmentID, without an underscore.
    ''' </summary>
    Public Function GetPluginNameByAttachmentID(ByVal plGuid As String, ByVal AttachmentID As Long) As String
        Dim inValue As GetPluginNameByAttachmentIDRequest = New GetPluginNameByAttachmentIDRequest
        inValue.Body = New GetPluginNameByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As GetPluginNameByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetPluginNameByAttachmentID(inValue)
        Return retVal.Body.GetPluginNameByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetTHDbStuct.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTHDbStuct(ByVal request As GetTHDbStuctRequest) As GetTHDbStuctResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTHDbStuct
        Return MyBase.Channel.GetTHDbStuct(request)
    End Function
    
    ''' <summary>
    ''' Returns a byte array from the service without interpreting it, like GetTableDef and
    ''' GetTLTableDef; each is fetched by plugin GUID alone.
    ''' </summary>
    Public Function GetTHDbStuct(ByVal plGuid As String) As Byte()
        Dim inValue As GetTHDbStuctRequest = New GetTHDbStuctRequest
        inValue.Body = New GetTHDbStuctRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetTHDbStuctResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTHDbStuct(inValue)
        Return retVal.Body.GetTHDbStuctResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so QueryPluginData is overloaded: a request message, or a GUID
    ''' plus two byte arrays.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function QueryPluginData(ByVal request As QueryPluginDataRequest) As QueryPluginDataResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.QueryPluginData
        Return MyBase.Channel.QueryPluginData(request)
    End Function
    
    ''' <summary>
    ''' QueryData and ContainerFilterData are sent as the caller built them; the client neither
    ''' creates nor checks their content, and an array of Nothing is passed on just as it is.
    ''' </summary>
    Public Function QueryPluginData(ByVal plGuid As String, ByVal QueryData() As Byte, ByVal ContainerFilterData() As Byte) As String
        Dim inValue As QueryPluginDataRequest = New QueryPluginDataRequest
        inValue.Body = New QueryPluginDataRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.QueryData = QueryData
        inValue.Body.ContainerFilterData = ContainerFilterData
        Dim retVal As QueryPluginDataResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).QueryPluginData(inValue)
        Return retVal.Body.QueryPluginDataResult
    End Function
    
    ''' <summary>
    ''' Interface side of QueryPluginDataEx.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_QueryPluginDataEx(ByVal request As QueryPluginDataExRequest) As QueryPluginDataExResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.QueryPluginDataEx
        Return MyBase.Channel.QueryPluginDataEx(request)
    End Function
    
    ''' <summary>
    ''' Packs the query into one WSQueryDataRequest instead of separate byte arrays, and returns a
    ''' string just as QueryPluginData does.
    ''' </summary>
    Public Function QueryPluginDataEx(ByVal dataRequest As WSQueryDataRequest) As String
        Dim inValue As QueryPluginDataExRequest = New QueryPluginDataExRequest
        inValue.Body = New QueryPluginDataExRequestBody
        inValue.Body.dataRequest = dataRequest
        Dim retVal As QueryPluginDataExResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).QueryPluginDataEx(inValue)
        Return retVal.Body.QueryPluginDataExResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteMainContainer(ByVal request As DeleteMainContainerRequest) As DeleteMainContainerResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteMainContainer
        Return MyBase.Channel.DeleteMainContainer(request)
    End Function
    
    ''' <summary>
    ''' Identifies the container by RecordID plus TableName, whereas PermanentDeleteMainContainer
    ''' and DeleteMainContainerByAttachmentID take only an AttachmentID.
    ''' </summary>
    Public Function DeleteMainContainer(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String) As Boolean
        Dim inValue As DeleteMainContainerRequest = New DeleteMainContainerRequest
        inValue.Body = New DeleteMainContainerRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        Dim retVal As DeleteMainContainerResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteMainContainer(inValue)
        Return retVal.Body.DeleteMainContainerResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function RaiseContainerError(ByVal request As RaiseContainerErrorRequest) As RaiseContainerErrorResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.RaiseContainerError
        Return MyBase.Channel.RaiseContainerError(request)
    End Function
    
    ''' <summary>
    ''' Sends error text to the service and returns the service's Boolean; this method raises
    ''' nothing locally beyond exceptions from the channel itself.
    ''' </summary>
    Public Function RaiseContainerError(ByVal plGuid As String, ByVal errString As String) As Boolean
        Dim inValue As RaiseContainerErrorRequest = New RaiseContainerErrorRequest
        inValue.Body = New RaiseContainerErrorRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.errString = errString
        Dim retVal As RaiseContainerErrorResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).RaiseContainerError(inValue)
        Return retVal.Body.RaiseContainerErrorResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name, so PermanentDeleteMainContainer is overloaded by argument type.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PermanentDeleteMainContainer(ByVal request As PermanentDeleteMainContainerRequest) As PermanentDeleteMainContainerResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.PermanentDeleteMainContainer
        Return MyBase.Channel.PermanentDeleteMainContainer(request)
    End Function
    
    ''' <summary>
    ''' Keyed only by AttachmentID with the plugin GUID; the Boolean returned is what the service
    ''' reports.
    ''' </summary>
    Public Function PermanentDeleteMainContainer(ByVal plGuid As String, ByVal AttachmentID As Long) As Boolean
        Dim inValue As PermanentDeleteMainContainerRequest = New PermanentDeleteMainContainerRequest
        inValue.Body = New PermanentDeleteMainContainerRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As PermanentDeleteMainContainerResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).PermanentDeleteMainContainer(inValue)
        Return retVal.Body.PermanentDeleteMainContainerResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DeleteMainContainerByAttachmentID(ByVal request As DeleteMainContainerByAttachmentIDRequest) As DeleteMainContainerByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.DeleteMainContainerByAttachmentID
        Return MyBase.Channel.DeleteMainContainerByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Same arguments as PermanentDeleteMainContainer, so at a call site the method name is the
    ''' only thing that separates the two operations.
    ''' </summary>
    Public Function DeleteMainContainerByAttachmentID(ByVal plGuid As String, ByVal AttachmentID As Long) As Boolean
        Dim inValue As DeleteMainContainerByAttachmentIDRequest = New DeleteMainContainerByAttachmentIDRequest
        inValue.Body = New DeleteMainContainerByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.AttachmentID = AttachmentID
        Dim retVal As DeleteMainContainerByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).DeleteMainContainerByAttachmentID(inValue)
        Return retVal.Body.DeleteMainContainerByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ChangeContainerStatus(ByVal request As ChangeContainerStatusRequest) As ChangeContainerStatusResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.ChangeContainerStatus
        Return MyBase.Channel.ChangeContainerStatus(request)
    End Function
    
    ''' <summary>
    ''' Sets a TLContainerStatus using RecordID alone with no TableName, while GetContainerStatus
    ''' below reads the status with a TableName as part of the key.
    ''' </summary>
    Public Function ChangeContainerStatus(ByVal plGuid As String, ByVal RecordID As Long, ByVal NewStatus As TLContainerStatus) As Boolean
        Dim inValue As ChangeContainerStatusRequest = New ChangeContainerStatusRequest
        inValue.Body = New ChangeContainerStatusRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.NewStatus = NewStatus
        Dim retVal As ChangeContainerStatusResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).ChangeContainerStatus(inValue)
        Return retVal.Body.ChangeContainerStatusResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; the reply message carries a TLContainerStatus.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetContainerStatus(ByVal request As GetContainerStatusRequest) As GetContainerStatusResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerStatus
        Return MyBase.Channel.GetContainerStatus(request)
    End Function
    
    ''' <summary>
    ''' Reads the status back as the TLContainerStatus enum; here the table name is part of the key
    ''' even though ChangeContainerStatus does not send one.
    ''' </summary>
    Public Function GetContainerStatus(ByVal plGuid As String, ByVal RecordID As Long, ByVal TableName As String) As TLContainerStatus
        Dim inValue As GetContainerStatusRequest = New GetContainerStatusRequest
        inValue.Body = New GetContainerStatusRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        inValue.Body.TableName = TableName
        Dim retVal As GetContainerStatusResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerStatus(inValue)
        Return retVal.Body.GetContainerStatusResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetNewContainerURL(ByVal request As GetNewContainerURLRequest) As GetNewContainerURLResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetNewContainerURL
        Return MyBase.Channel.GetNewContainerURL(request)
    End Function
    
    ''' <summary>
    ''' Keyed by CategoryID rather than by a record; GetContainerURL below is the record-keyed
    ''' counterpart, and both return their string unaltered.
    ''' </summary>
    Public Function GetNewContainerURL(ByVal plGuid As String, ByVal CategoryID As Long) As String
        Dim inValue As GetNewContainerURLRequest = New GetNewContainerURLRequest
        inValue.Body = New GetNewContainerURLRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.CategoryID = CategoryID
        Dim retVal As GetNewContainerURLResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetNewContainerURL(inValue)
        Return retVal.Body.GetNewContainerURLResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetContainerURL(ByVal request As GetContainerURLRequest) As GetContainerURLResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerURL
        Return MyBase.Channel.GetContainerURL(request)
    End Function
    
    ''' <summary>
    ''' Takes a RecordID, which is typed Long like the result of GetRecordIDByAttachmentID below.
    ''' </summary>
    Public Function GetContainerURL(ByVal plGuid As String, ByVal RecordID As Long) As String
        Dim inValue As GetContainerURLRequest = New GetContainerURLRequest
        inValue.Body = New GetContainerURLRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.RecordID = RecordID
        Dim retVal As GetContainerURLResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerURL(inValue)
        Return retVal.Body.GetContainerURLResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetRecordIDByAttachmentID(ByVal request As GetRecordIDByAttachmentIDRequest) As GetRecordIDByAttachmentIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetRecordIDByAttachmentID
        Return MyBase.Channel.GetRecordIDByAttachmentID(request)
    End Function
    
    ''' <summary>
    ''' Turns an attachment ID into a Long record ID for the given table; the value has the same
    ''' type as the RecordID parameters used throughout this client.
    ''' </summary>
    Public Function GetRecordIDByAttachmentID(ByVal plGuid As String, ByVal Attachment_ID As Long, ByVal TableName As String) As Long
        Dim inValue As GetRecordIDByAttachmentIDRequest = New GetRecordIDByAttachmentIDRequest
        inValue.Body = New GetRecordIDByAttachmentIDRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.Attachment_ID = Attachment_ID
        inValue.Body.TableName = TableName
        Dim retVal As GetRecordIDByAttachmentIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetRecordIDByAttachmentID(inValue)
        Return retVal.Body.GetRecordIDByAttachmentIDResult
    End Function
    
    ''' <summary>
    ''' Interface side of GetTLTableDef.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetTLTableDef(ByVal request As GetTLTableDefRequest) As GetTLTableDefResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetTLTableDef
        Return MyBase.Channel.GetTLTableDef(request)
    End Function
    
    ''' <summary>
    ''' A third byte-array schema call beside GetTableDef and GetTHDbStuct; each needs only the
    ''' plugin GUID, and each result is passed back uninterpreted.
    ''' </summary>
    Public Function GetTLTableDef(ByVal plGuid As String) As Byte()
        Dim inValue As GetTLTableDefRequest = New GetTLTableDefRequest
        inValue.Body = New GetTLTableDefRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetTLTableDefResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetTLTableDef(inValue)
        Return retVal.Body.GetTLTableDefResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSystemSettingValue(ByVal request As GetSystemSettingValueRequest) As GetSystemSettingValueResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemSettingValue
        Return MyBase.Channel.GetSystemSettingValue(request)
    End Function
    
    ''' <summary>
    ''' Looks a setting up by its name string; the value always comes back as a String, so callers
    ''' convert it to any other type themselves.
    ''' </summary>
    Public Function GetSystemSettingValue(ByVal plGuid As String, ByVal SettingName As String) As String
        Dim inValue As GetSystemSettingValueRequest = New GetSystemSettingValueRequest
        inValue.Body = New GetSystemSettingValueRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.SettingName = SettingName
        Dim retVal As GetSystemSettingValueResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemSettingValue(inValue)
        Return retVal.Body.GetSystemSettingValueResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCurrentUID(ByVal request As GetCurrentUIDRequest) As GetCurrentUIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCurrentUID
        Return MyBase.Channel.GetCurrentUID(request)
    End Function
    
    ''' <summary>
    ''' Only the plugin GUID is sent, so the Long identifier returned depends on what the service
    ''' ties to that GUID, not on anything else this client supplies.
    ''' </summary>
    Public Function GetCurrentUID(ByVal plGuid As String) As Long
        Dim inValue As GetCurrentUIDRequest = New GetCurrentUIDRequest
        inValue.Body = New GetCurrentUIDRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetCurrentUIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCurrentUID(inValue)
        Return retVal.Body.GetCurrentUIDResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetCurrentWID(ByVal request As GetCurrentWIDRequest) As GetCurrentWIDResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetCurrentWID
        Return MyBase.Channel.GetCurrentWID(request)
    End Function
    
    ''' <summary>
    ''' Works like GetCurrentUID but returns the WID value; the result fits the WID parameter of
    ''' GetSpaceName, GetSpaceAdmins and GetSpaceGroups, which are also Long.
    ''' </summary>
    Public Function GetCurrentWID(ByVal plGuid As String) As Long
        Dim inValue As GetCurrentWIDRequest = New GetCurrentWIDRequest
        inValue.Body = New GetCurrentWIDRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetCurrentWIDResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetCurrentWID(inValue)
        Return retVal.Body.GetCurrentWIDResult
    End Function
    
    ''' <summary>
    ''' Keeps its operation name; a request message selects this member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetUserName(ByVal request As GetUserNameRequest) As GetUserNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetUserName
        Return MyBase.Channel.GetUserName(request)
    End Function
    
    ''' <summary>
    ''' Takes a UID such as the one GetCurrentUID returns and gives back the name string unchanged.
    ''' </summary>
    Public Function GetUserName(ByVal plGuid As String, ByVal UID As Long) As String
        Dim inValue As GetUserNameRequest = New GetUserNameRequest
        inValue.Body = New GetUserNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UID = UID
        Dim retVal As GetUserNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetUserName(inValue)
        Return retVal.Body.GetUserNameResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetUserPicture(ByVal request As GetUserPictureRequest) As GetUserPictureResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetUserPicture
        Return MyBase.Channel.GetUserPicture(request)
    End Function
    
    ''' <summary>
    ''' Same key as GetUserName, but the result is a Byte() returned without any processing.
    ''' </summary>
    Public Function GetUserPicture(ByVal plGuid As String, ByVal UID As Long) As Byte()
        Dim inValue As GetUserPictureRequest = New GetUserPictureRequest
        inValue.Body = New GetUserPictureRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UID = UID
        Dim retVal As GetUserPictureResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetUserPicture(inValue)
        Return retVal.Body.GetUserPictureResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceName(ByVal request As GetSpaceNameRequest) As GetSpaceNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceName
        Return MyBase.Channel.GetSpaceName(request)
    End Function
    
    ''' <summary>
    ''' Takes a WID, typed Long to match GetCurrentWID, and returns the name string as received.
    ''' </summary>
    Public Function GetSpaceName(ByVal plGuid As String, ByVal WID As Long) As String
        Dim inValue As GetSpaceNameRequest = New GetSpaceNameRequest
        inValue.Body = New GetSpaceNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As GetSpaceNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceName(inValue)
        Return retVal.Body.GetSpaceNameResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetWorkshopUploadPath(ByVal request As GetWorkshopUploadPathRequest) As GetWorkshopUploadPathResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetWorkshopUploadPath
        Return MyBase.Channel.GetWorkshopUploadPath(request)
    End Function
    
    ''' <summary>
    ''' Takes only the plugin GUID; GetWorkshopImagesPath at the end of this class also needs a
    ''' WorkshopGUID string.
    ''' </summary>
    Public Function GetWorkshopUploadPath(ByVal plGuid As String) As String
        Dim inValue As GetWorkshopUploadPathRequest = New GetWorkshopUploadPathRequest
        inValue.Body = New GetWorkshopUploadPathRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetWorkshopUploadPathResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetWorkshopUploadPath(inValue)
        Return retVal.Body.GetWorkshopUploadPathResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetContainerStatusList(ByVal request As GetContainerStatusListRequest) As GetContainerStatusListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetContainerStatusList
        Return MyBase.Channel.GetContainerStatusList(request)
    End Function
    
    ''' <summary>
    ''' Returns the contract's ArrayOfString type rather than a String array, so callers use that
    ''' type's members; GetDateTypeList below has the same shape.
    ''' </summary>
    Public Function GetContainerStatusList(ByVal plGuid As String) As ArrayOfString
        Dim inValue As GetContainerStatusListRequest = New GetContainerStatusListRequest
        inValue.Body = New GetContainerStatusListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetContainerStatusListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetContainerStatusList(inValue)
        Return retVal.Body.GetContainerStatusListResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetDateTypeList(ByVal request As GetDateTypeListRequest) As GetDateTypeListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetDateTypeList
        Return MyBase.Channel.GetDateTypeList(request)
    End Function
    
    ''' <summary>
    ''' Same one-argument shape and ArrayOfString result as GetContainerStatusList.
    ''' </summary>
    Public Function GetDateTypeList(ByVal plGuid As String) As ArrayOfString
        Dim inValue As GetDateTypeListRequest = New GetDateTypeListRequest
        inValue.Body = New GetDateTypeListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetDateTypeListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetDateTypeList(inValue)
        Return retVal.Body.GetDateTypeListResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetMySpaceList(ByVal request As GetMySpaceListRequest) As GetMySpaceListResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMySpaceList
        Return MyBase.Channel.GetMySpaceList(request)
    End Function
    
    ''' <summary>
    ''' Returns the space list as a byte array, not a typed collection, so decoding is left to the
    ''' caller.
    ''' </summary>
    Public Function GetMySpaceList(ByVal plGuid As String) As Byte()
        Dim inValue As GetMySpaceListRequest = New GetMySpaceListRequest
        inValue.Body = New GetMySpaceListRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetMySpaceListResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMySpaceList(inValue)
        Return retVal.Body.GetMySpaceListResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetAttachableObjects(ByVal request As GetAttachableObjectsRequest) As GetAttachableObjectsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetAttachableObjects
        Return MyBase.Channel.GetAttachableObjects(request)
    End Function
    
    ''' <summary>
    ''' Returns one string built by the service; no splitting or parsing is done here.
    ''' </summary>
    Public Function GetAttachableObjects(ByVal plGuid As String) As String
        Dim inValue As GetAttachableObjectsRequest = New GetAttachableObjectsRequest
        inValue.Body = New GetAttachableObjectsRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetAttachableObjectsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetAttachableObjects(inValue)
        Return retVal.Body.GetAttachableObjectsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetGroupName(ByVal request As GetGroupNameRequest) As GetGroupNameResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetGroupName
        Return MyBase.Channel.GetGroupName(request)
    End Function
    
    ''' <summary>
    ''' Takes a GroupID Long, the same type as the ArrayOfLong items from GetSpaceGroups and
    ''' GetMyGroups.
    ''' </summary>
    Public Function GetGroupName(ByVal plGuid As String, ByVal GroupID As Long) As String
        Dim inValue As GetGroupNameRequest = New GetGroupNameRequest
        inValue.Body = New GetGroupNameRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.GroupID = GroupID
        Dim retVal As GetGroupNameResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetGroupName(inValue)
        Return retVal.Body.GetGroupNameResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSpaceUsers(ByVal request As GetSpaceUsersRequest) As GetSpaceUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceUsers
        Return MyBase.Channel.GetSpaceUsers(request)
    End Function
    
    ''' <summary>
    ''' The only call here whose result is a plain array, THUserData(); the other list calls return
    ''' ArrayOfLong or ArrayOfString wrapper types.
    ''' </summary>
    Public Function GetSpaceUsers(ByVal plGuid As String) As THUserData()
        Dim inValue As GetSpaceUsersRequest = New GetSpaceUsersRequest
        inValue.Body = New GetSpaceUsersRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetSpaceUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceUsers(inValue)
        Return retVal.Body.GetSpaceUsersResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceAdmins(ByVal request As GetSpaceAdminsRequest) As GetSpaceAdminsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceAdmins
        Return MyBase.Channel.GetSpaceAdmins(request)
    End Function
    
    ''' <summary>
    ''' Takes a WID and returns ArrayOfLong, the wrapper type shared by the admin, group,
    ''' permission-map and online-user calls that follow.
    ''' </summary>
    Public Function GetSpaceAdmins(ByVal plGuid As String, ByVal WID As Long) As ArrayOfLong
        Dim inValue As GetSpaceAdminsRequest = New GetSpaceAdminsRequest
        inValue.Body = New GetSpaceAdminsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As GetSpaceAdminsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceAdmins(inValue)
        Return retVal.Body.GetSpaceAdminsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSystemAdmins(ByVal request As GetSystemAdminsRequest) As GetSystemAdminsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemAdmins
        Return MyBase.Channel.GetSystemAdmins(request)
    End Function
    
    ''' <summary>
    ''' Sends a UserId along with the GUID; the admin list still comes back as ArrayOfLong.
    ''' </summary>
    Public Function GetSystemAdmins(ByVal plGuid As String, ByVal UserId As Long) As ArrayOfLong
        Dim inValue As GetSystemAdminsRequest = New GetSystemAdminsRequest
        inValue.Body = New GetSystemAdminsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UserId = UserId
        Dim retVal As GetSystemAdminsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemAdmins(inValue)
        Return retVal.Body.GetSystemAdminsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceGroups(ByVal request As GetSpaceGroupsRequest) As GetSpaceGroupsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceGroups
        Return MyBase.Channel.GetSpaceGroups(request)
    End Function
    
    ''' <summary>
    ''' Same inputs as GetSpaceAdmins, a GUID plus a WID, with an ArrayOfLong result.
    ''' </summary>
    Public Function GetSpaceGroups(ByVal plGuid As String, ByVal WID As Long) As ArrayOfLong
        Dim inValue As GetSpaceGroupsRequest = New GetSpaceGroupsRequest
        inValue.Body = New GetSpaceGroupsRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WID = WID
        Dim retVal As GetSpaceGroupsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceGroups(inValue)
        Return retVal.Body.GetSpaceGroupsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetMyGroups(ByVal request As GetMyGroupsRequest) As GetMyGroupsResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMyGroups
        Return MyBase.Channel.GetMyGroups(request)
    End Function
    
    ''' <summary>
    ''' Needs only the plugin GUID, unlike GetSpaceGroups, which also takes a WID.
    ''' </summary>
    Public Function GetMyGroups(ByVal plGuid As String) As ArrayOfLong
        Dim inValue As GetMyGroupsRequest = New GetMyGroupsRequest
        inValue.Body = New GetMyGroupsRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetMyGroupsResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMyGroups(inValue)
        Return retVal.Body.GetMyGroupsResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetMyPermissionMap(ByVal request As GetMyPermissionMapRequest) As GetMyPermissionMapResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetMyPermissionMap
        Return MyBase.Channel.GetMyPermissionMap(request)
    End Function
    
    ''' <summary>
    ''' Takes a user ID in the UId field, spelled with a lowercase d, unlike the UID field used by
    ''' GetUserName.
    ''' </summary>
    Public Function GetMyPermissionMap(ByVal plGuid As String, ByVal UId As Long) As ArrayOfLong
        Dim inValue As GetMyPermissionMapRequest = New GetMyPermissionMapRequest
        inValue.Body = New GetMyPermissionMapRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UId = UId
        Dim retVal As GetMyPermissionMapResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetMyPermissionMap(inValue)
        Return retVal.Body.GetMyPermissionMapResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetGroupPermissionMap(ByVal request As GetGroupPermissionMapRequest) As GetGroupPermissionMapResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetGroupPermissionMap
        Return MyBase.Channel.GetGroupPermissionMap(request)
    End Function
    
    ''' <summary>
    ''' Group counterpart of GetMyPermissionMap: it takes a GroupID in place of a user ID and
    ''' returns the same ArrayOfLong shape.
    ''' </summary>
    Public Function GetGroupPermissionMap(ByVal plGuid As String, ByVal GroupID As Long) As ArrayOfLong
        Dim inValue As GetGroupPermissionMapRequest = New GetGroupPermissionMapRequest
        inValue.Body = New GetGroupPermissionMapRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.GroupID = GroupID
        Dim retVal As GetGroupPermissionMapResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetGroupPermissionMap(inValue)
        Return retVal.Body.GetGroupPermissionMapResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetSystemOnlineUsers(ByVal request As GetSystemOnlineUsersRequest) As GetSystemOnlineUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSystemOnlineUsers
        Return MyBase.Channel.GetSystemOnlineUsers(request)
    End Function
    
    ''' <summary>
    ''' Sends only the plugin GUID; GetSpaceOnlineUsers below sends a UserId as well.
    ''' </summary>
    Public Function GetSystemOnlineUsers(ByVal plGuid As String) As ArrayOfLong
        Dim inValue As GetSystemOnlineUsersRequest = New GetSystemOnlineUsersRequest
        inValue.Body = New GetSystemOnlineUsersRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetSystemOnlineUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSystemOnlineUsers(inValue)
        Return retVal.Body.GetSystemOnlineUsersResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSpaceOnlineUsers(ByVal request As GetSpaceOnlineUsersRequest) As GetSpaceOnlineUsersResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetSpaceOnlineUsers
        Return MyBase.Channel.GetSpaceOnlineUsers(request)
    End Function
    
    ''' <summary>
    ''' Takes a UserId, not a WID, even though the name mentions a space; the list is returned as
    ''' ArrayOfLong.
    ''' </summary>
    Public Function GetSpaceOnlineUsers(ByVal plGuid As String, ByVal UserId As Long) As ArrayOfLong
        Dim inValue As GetSpaceOnlineUsersRequest = New GetSpaceOnlineUsersRequest
        inValue.Body = New GetSpaceOnlineUsersRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.UserId = UserId
        Dim retVal As GetSpaceOnlineUsersResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetSpaceOnlineUsers(inValue)
        Return retVal.Body.GetSpaceOnlineUsersResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function PluginService_PluginManagerServiceSoap_GetActiveSpaceGismos(ByVal request As GetActiveSpaceGismosRequest) As GetActiveSpaceGismosResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetActiveSpaceGismos
        Return MyBase.Channel.GetActiveSpaceGismos(request)
    End Function
    
    ''' <summary>
    ''' Needs only the plugin GUID and returns an ArrayOfLong.
    ''' </summary>
    Public Function GetActiveSpaceGismos(ByVal plGuid As String) As ArrayOfLong
        Dim inValue As GetActiveSpaceGismosRequest = New GetActiveSpaceGismosRequest
        inValue.Body = New GetActiveSpaceGismosRequestBody
        inValue.Body.plGuid = plGuid
        Dim retVal As GetActiveSpaceGismosResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetActiveSpaceGismos(inValue)
        Return retVal.Body.GetActiveSpaceGismosResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetWorkshopImagesPath(ByVal request As GetWorkshopImagesPathRequest) As GetWorkshopImagesPathResponse Implements PluginWebService.PluginService.PluginManagerServiceSoap.GetWorkshopImagesPath
        Return MyBase.Channel.GetWorkshopImagesPath(request)
    End Function
    
    ''' <summary>
    ''' Takes a second string, WorkshopGUID, alongside plGuid; both are sent unchanged and the path
    ''' string is returned as received.
    ''' </summary>
    Public Function GetWorkshopImagesPath(ByVal plGuid As String, ByVal WorkshopGUID As String) As String
        Dim inValue As GetWorkshopImagesPathRequest = New GetWorkshopImagesPathRequest
        inValue.Body = New GetWorkshopImagesPathRequestBody
        inValue.Body.plGuid = plGuid
        inValue.Body.WorkshopGUID = WorkshopGUID
        Dim retVal As GetWorkshopImagesPathResponse = CType(Me,PluginWebService.PluginService.PluginManagerServiceSoap).GetWorkshopImagesPath(inValue)
        Return retVal.Body.GetWorkshopImagesPathResult
    End Function
End Class
