
''' <summary>
''' Declares the SOAP contract that a WCF client uses to call the plugin manager service, along with
''' the enumerations that travel in its messages. Each interface method is one operation. The client
''' proxy wraps the caller's data in a request message type, sends it with that operation's Action
''' string as the SOAP action, and hands back the matching response message type, so callers never
''' build the envelope themselves. ConfigurationName ties this contract to an endpoint entry in the
''' application configuration, which supplies the address, binding and timeouts. The enums are data
''' contracts in the same XML namespace as the service. None of their EnumMember attributes sets a
''' Value, so they cross the wire by member name, and those names must match what the server
''' expects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.ZendaVex.com", ConfigurationName:="PluginService.PluginManagerServiceSoap")>  _
Public Interface PluginManagerServiceSoap
    
    ''' <summary>
    ''' The server dispatches an incoming message by comparing this Action string with the ones it
    ''' knows, character for character, so it must match the server exactly. ReplyAction "*" lets
    ''' the client accept a reply whatever action header it carries.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCompanyName", ReplyAction:="*")>  _
    Function GetCompanyName(ByVal request As PluginWebService.PluginService.GetCompanyNameRequest) As PluginWebService.PluginService.GetCompanyNameResponse
    
    ''' <summary>
    ''' The request and response here are wrapper messages rather than plain arguments, as with
    ''' every operation in this contract. To add or change an input, change DeleteRowRequest and
    ''' leave this signature as it is.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteRow", ReplyAction:="*")>  _
    Function DeleteRow(ByVal request As PluginWebService.PluginService.DeleteRowRequest) As PluginWebService.PluginService.DeleteRowResponse
    
    ''' <summary>
    ''' If the server replies with a SOAP fault, the client raises it as an exception from this
    ''' call. The caller never receives an empty GetExternalItemLinkResponse in place of the fault.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetExternalItemLink", ReplyAction:="*")>  _
    Function GetExternalItemLink(ByVal request As PluginWebService.PluginService.GetExternalItemLinkRequest) As PluginWebService.PluginService.GetExternalItemLinkResponse
    
    ''' <summary>
    ''' The name SetItemVisibity appears in the Action, the method and both message types. Because
    ''' the Action is matched literally, renaming it in one place only would stop calls from
    ''' reaching the server's handler.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SetItemVisibity", ReplyAction:="*")>  _
    Function SetItemVisibity(ByVal request As PluginWebService.PluginService.SetItemVisibityRequest) As PluginWebService.PluginService.SetItemVisibityResponse
    
    ''' <summary>
    ''' GetItemPermissionType and SetItemPermissionType use separate Actions and separate message
    ''' types. A read and a write therefore travel as two distinct SOAP messages, and each needs its
    ''' own round trip.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetItemPermissionType", ReplyAction:="*")>  _
    Function GetItemPermissionType(ByVal request As PluginWebService.PluginService.GetItemPermissionTypeRequest) As PluginWebService.PluginService.GetItemPermissionTypeResponse
    
    ''' <summary>
    ''' No operation in this contract is marked IsOneWay, so this call blocks until the server
    ''' answers. It can also end when the binding's send timeout from configuration expires, which
    ''' surfaces as a timeout exception.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SetItemPermissionType", ReplyAction:="*")>  _
    Function SetItemPermissionType(ByVal request As PluginWebService.PluginService.SetItemPermissionTypeRequest) As PluginWebService.PluginService.SetItemPermissionTypeResponse
    
    ''' <summary>
    ''' GetRecords and GetRecordsEx are independent operations. A message sent with this Action
    ''' reaches only the server handler registered for GetRecords, never the Ex variant.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRecords", ReplyAction:="*")>  _
    Function GetRecords(ByVal request As PluginWebService.PluginService.GetRecordsRequest) As PluginWebService.PluginService.GetRecordsResponse
    
    ''' <summary>
    ''' GetRecordsEx has its own request and response types. Fields added to GetRecordsExRequest
    ''' change only this operation's wire format and leave GetRecords callers unaffected.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRecordsEx", ReplyAction:="*")>  _
    Function GetRecordsEx(ByVal request As PluginWebService.PluginService.GetRecordsExRequest) As PluginWebService.PluginService.GetRecordsExResponse
    
    ''' <summary>
    ''' The shape of the returned rows is fixed by GetRowsDSPluginResponse, not by this declaration.
    ''' The serializer must read the whole reply before the call returns, so large results are
    ''' limited by the binding's received-message size quota.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRowsDSPlugin", ReplyAction:="*")>  _
    Function GetRowsDSPlugin(ByVal request As PluginWebService.PluginService.GetRowsDSPluginRequest) As PluginWebService.PluginService.GetRowsDSPluginResponse
    
    ''' <summary>
    ''' GetTableDef and GetTLTableDef further down are separate Actions with separate message types.
    ''' One cannot be called in place of the other just by passing the same data.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTableDef", ReplyAction:="*")>  _
    Function GetTableDef(ByVal request As PluginWebService.PluginService.GetTableDefRequest) As PluginWebService.PluginService.GetTableDefResponse
    
    ''' <summary>
    ''' GetRowsDSSchema is its own round trip, separate from GetRowsDSPlugin. A caller that needs
    ''' both the rows and the schema sends two messages.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRowsDSSchema", ReplyAction:="*")>  _
    Function GetRowsDSSchema(ByVal request As PluginWebService.PluginService.GetRowsDSSchemaRequest) As PluginWebService.PluginService.GetRowsDSSchemaResponse
    
    ''' <summary>
    ''' The data to save travels inside SaveTableRequest and is serialized whole before sending. The
    ''' server's message size quota therefore bounds how much one call can carry.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SaveTable", ReplyAction:="*")>  _
    Function SaveTable(ByVal request As PluginWebService.PluginService.SaveTableRequest) As PluginWebService.PluginService.SaveTableResponse
    
    ''' <summary>
    ''' SaveRecord has its own Action and message pair, apart from SaveTable. A single-record save
    ''' is a different SOAP message on the wire and reaches a different server handler.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SaveRecord", ReplyAction:="*")>  _
    Function SaveRecord(ByVal request As PluginWebService.PluginService.SaveRecordRequest) As PluginWebService.PluginService.SaveRecordResponse
    
    ''' <summary>
    ''' GetPluginName, GetPluginVersion, GetSubDomain and GetPluginIcon are four separate
    ''' request/reply operations. This contract offers no combined call, so fetching all four costs
    ''' four round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginName", ReplyAction:="*")>  _
    Function GetPluginName(ByVal request As PluginWebService.PluginService.GetPluginNameRequest) As PluginWebService.PluginService.GetPluginNameResponse
    
    ''' <summary>
    ''' There is also a GetPluginVersionByAttachmentID operation further down, with its own request
    ''' type and Action. The key the caller holds decides which of the two to send.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginVersion", ReplyAction:="*")>  _
    Function GetPluginVersion(ByVal request As PluginWebService.PluginService.GetPluginVersionRequest) As PluginWebService.PluginService.GetPluginVersionResponse
    
    ''' <summary>
    ''' The result is read from GetSubDomainResponse. As with every operation here, a missing
    ''' endpoint configuration for this contract makes the proxy fail before any message is sent.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSubDomain", ReplyAction:="*")>  _
    Function GetSubDomain(ByVal request As PluginWebService.PluginService.GetSubDomainRequest) As PluginWebService.PluginService.GetSubDomainResponse
    
    ''' <summary>
    ''' The form of the icon is fixed by GetPluginIconResponse. The whole response must be
    ''' deserialized before this call returns, so a large payload counts against the binding's size
    ''' quota.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginIcon", ReplyAction:="*")>  _
    Function GetPluginIcon(ByVal request As PluginWebService.PluginService.GetPluginIconRequest) As PluginWebService.PluginService.GetPluginIconResponse
    
    ''' <summary>
    ''' This is request/reply, so the caller learns that the deletion completed, or failed with a
    ''' fault, only once the server has answered.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeletePluginPermissionID", ReplyAction:="*")>  _
    Function DeletePluginPermissionID(ByVal request As PluginWebService.PluginService.DeletePluginPermissionIDRequest) As PluginWebService.PluginService.DeletePluginPermissionIDResponse
    
    ''' <summary>
    ''' SendMail blocks like the other operations. A transport failure surfaces here as a
    ''' communication exception, and a server-side error surfaces as a fault exception, not as a
    ''' false result.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SendMail", ReplyAction:="*")>  _
    Function SendMail(ByVal request As PluginWebService.PluginService.SendMailRequest) As PluginWebService.PluginService.SendMailResponse
    
    ''' <summary>
    ''' CheckPluginPermission, GetPermissionID, HasContainerPermission and GetContainerPermission
    ''' are four distinct Actions. A caller that combines their answers sends one message for each
    ''' check.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/CheckPluginPermission", ReplyAction:="*")>  _
    Function CheckPluginPermission(ByVal request As PluginWebService.PluginService.CheckPluginPermissionRequest) As PluginWebService.PluginService.CheckPluginPermissionResponse
    
    ''' <summary>
    ''' The interface declares no caching. Each call to GetPermissionID is a fresh round trip, even
    ''' when it repeats an earlier request.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPermissionID", ReplyAction:="*")>  _
    Function GetPermissionID(ByVal request As PluginWebService.PluginService.GetPermissionIDRequest) As PluginWebService.PluginService.GetPermissionIDResponse
    
    ''' <summary>
    ''' HasContainerPermission and GetContainerPermission take different request types. The input
    ''' for each must be built separately, even though both live in the same namespace and contract.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/HasContainerPermission", ReplyAction:="*")>  _
    Function HasContainerPermission(ByVal request As PluginWebService.PluginService.HasContainerPermissionRequest) As PluginWebService.PluginService.HasContainerPermissionResponse
    
    ''' <summary>
    ''' The reply comes back in GetContainerPermissionResponse, a separate type from the response of
    ''' HasContainerPermission above.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerPermission", ReplyAction:="*")>  _
    Function GetContainerPermission(ByVal request As PluginWebService.PluginService.GetContainerPermissionRequest) As PluginWebService.PluginService.GetContainerPermissionResponse
    
    ''' <summary>
    ''' The plugin ID, version and name keyed by an attachment each come from their own operation.
    ''' None of the three replies carries the values of the other two.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginIDByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponse
    
    ''' <summary>
    ''' GetPluginVersionByAttachmentID uses the attachment as its key, whereas GetPluginVersion uses
    ''' its own request type. The two calls are not interchangeable on the wire.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginVersionByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginVersionByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponse
    
    ''' <summary>
    ''' GetPluginNameByAttachmentID is the name counterpart of the two lookups above. Getting an ID,
    ''' a version and a name for one attachment takes three round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginNameByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginNameByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponse
    
    ''' <summary>
    ''' The server matches the Action string literally, so the name GetTHDbStuct must stay exactly
    ''' as written here, in the Action and in both message type names alike.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTHDbStuct", ReplyAction:="*")>  _
    Function GetTHDbStuct(ByVal request As PluginWebService.PluginService.GetTHDbStuctRequest) As PluginWebService.PluginService.GetTHDbStuctResponse
    
    ''' <summary>
    ''' QueryPluginData and QueryPluginDataEx have separate message types. Adding a member to one
    ''' request does not change the other's wire format or affect its callers.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/QueryPluginData", ReplyAction:="*")>  _
    Function QueryPluginData(ByVal request As PluginWebService.PluginService.QueryPluginDataRequest) As PluginWebService.PluginService.QueryPluginDataResponse
    
    ''' <summary>
    ''' QueryPluginDataEx is dispatched only by its own Action. A server that lacks a handler for it
    ''' replies with a fault, even when QueryPluginData works.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/QueryPluginDataEx", ReplyAction:="*")>  _
    Function QueryPluginDataEx(ByVal request As PluginWebService.PluginService.QueryPluginDataExRequest) As PluginWebService.PluginService.QueryPluginDataExResponse
    
    ''' <summary>
    ''' DeleteMainContainer and PermanentDeleteMainContainer below are different Actions. Which one
    ''' the server runs depends only on which method the caller invokes, since the two request types
    ''' are otherwise unrelated.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteMainContainer", ReplyAction:="*")>  _
    Function DeleteMainContainer(ByVal request As PluginWebService.PluginService.DeleteMainContainerRequest) As PluginWebService.PluginService.DeleteMainContainerResponse
    
    ''' <summary>
    ''' RaiseContainerError is request/reply like every operation here. The caller waits for the
    ''' server's response instead of sending the message and moving on.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/RaiseContainerError", ReplyAction:="*")>  _
    Function RaiseContainerError(ByVal request As PluginWebService.PluginService.RaiseContainerErrorRequest) As PluginWebService.PluginService.RaiseContainerErrorResponse
    
    ''' <summary>
    ''' PermanentDeleteMainContainer sends a different Action from DeleteMainContainer. Swapping one
    ''' method for the other in calling code changes which server handler runs.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/PermanentDeleteMainContainer", ReplyAction:="*")>  _
    Function PermanentDeleteMainContainer(ByVal request As PluginWebService.PluginService.PermanentDeleteMainContainerRequest) As PluginWebService.PluginService.PermanentDeleteMainContainerResponse
    
    ''' <summary>
    ''' This operation keys the container by attachment through its own request type. Code holding
    ''' only an attachment ID uses this call, and the other delete calls do not accept that key.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteMainContainerByAttachmentID", ReplyAction:="*")>  _
    Function DeleteMainContainerByAttachmentID(ByVal request As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequest) As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponse
    
    ''' <summary>
    ''' ChangeContainerStatus writes and GetContainerStatus reads. They are two separate messages,
    ''' so a status read right after a change is a new round trip rather than part of the same
    ''' reply.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/ChangeContainerStatus", ReplyAction:="*")>  _
    Function ChangeContainerStatus(ByVal request As PluginWebService.PluginService.ChangeContainerStatusRequest) As PluginWebService.PluginService.ChangeContainerStatusResponse
    
    ''' <summary>
    ''' GetContainerStatus and GetContainerStatusList further down are separate operations with
    ''' separate message types and replies.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerStatus", ReplyAction:="*")>  _
    Function GetContainerStatus(ByVal request As PluginWebService.PluginService.GetContainerStatusRequest) As PluginWebService.PluginService.GetContainerStatusResponse
    
    ''' <summary>
    ''' GetNewContainerURL and GetContainerURL are distinct Actions. Their request types differ, so
    ''' each must be filled in on its own terms.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetNewContainerURL", ReplyAction:="*")>  _
    Function GetNewContainerURL(ByVal request As PluginWebService.PluginService.GetNewContainerURLRequest) As PluginWebService.PluginService.GetNewContainerURLResponse
    
    ''' <summary>
    ''' The URL comes back inside GetContainerURLResponse. The contract itself does not check or
    ''' alter the value.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerURL", ReplyAction:="*")>  _
    Function GetContainerURL(ByVal request As PluginWebService.PluginService.GetContainerURLRequest) As PluginWebService.PluginService.GetContainerURLResponse
    
    ''' <summary>
    ''' This lookup is keyed by attachment, like the other ByAttachmentID operations. It is a
    ''' separate round trip from the plugin ID, name and version lookups above.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRecordIDByAttachmentID", ReplyAction:="*")>  _
    Function GetRecordIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequest) As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponse
    
    ''' <summary>
    ''' GetTLTableDef is distinct from GetTableDef above. A message sent with this Action reaches
    ''' only the GetTLTableDef handler.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTLTableDef", ReplyAction:="*")>  _
    Function GetTLTableDef(ByVal request As PluginWebService.PluginService.GetTLTableDefRequest) As PluginWebService.PluginService.GetTLTableDefResponse
    
    ''' <summary>
    ''' Each setting value is fetched by its own call. The contract offers no way to read several
    ''' settings in one message.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemSettingValue", ReplyAction:="*")>  _
    Function GetSystemSettingValue(ByVal request As PluginWebService.PluginService.GetSystemSettingValueRequest) As PluginWebService.PluginService.GetSystemSettingValueResponse
    
    ''' <summary>
    ''' GetCurrentUID and GetCurrentWID are separate operations. Each value is returned only in the
    ''' reply to its own request.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCurrentUID", ReplyAction:="*")>  _
    Function GetCurrentUID(ByVal request As PluginWebService.PluginService.GetCurrentUIDRequest) As PluginWebService.PluginService.GetCurrentUIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCurrentWID", ReplyAction:="*")>  _
    Function GetCurrentWID(ByVal request As PluginWebService.PluginService.GetCurrentWIDRequest) As PluginWebService.PluginService.GetCurrentWIDResponse
    
    ''' <summary>
    ''' GetUserName, GetUserPicture and GetSpaceName are independent calls. Filling a view that
    ''' needs all three takes three round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetUserName", ReplyAction:="*")>  _
    Function GetUserName(ByVal request As PluginWebService.PluginService.GetUserNameRequest) As PluginWebService.PluginService.GetUserNameResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetUserPicture", ReplyAction:="*")>  _
    Function GetUserPicture(ByVal request As PluginWebService.PluginService.GetUserPictureRequest) As PluginWebService.PluginService.GetUserPictureResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceName", ReplyAction:="*")>  _
    Function GetSpaceName(ByVal request As PluginWebService.PluginService.GetSpaceNameRequest) As PluginWebService.PluginService.GetSpaceNameResponse
    
    ''' <summary>
    ''' GetWorkshopUploadPath and GetWorkshopImagesPath at the end of the interface are separate
    ''' Actions with separate responses.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetWorkshopUploadPath", ReplyAction:="*")>  _
    Function GetWorkshopUploadPath(ByVal request As PluginWebService.PluginService.GetWorkshopUploadPathRequest) As PluginWebService.PluginService.GetWorkshopUploadPathResponse
    
    ''' <summary>
    ''' GetContainerStatusList and GetDateTypeList each have their own request type and reply type.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerStatusList", ReplyAction:="*")>  _
    Function GetContainerStatusList(ByVal request As PluginWebService.PluginService.GetContainerStatusListRequest) As PluginWebService.PluginService.GetContainerStatusListResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetDateTypeList", ReplyAction:="*")>  _
    Function GetDateTypeList(ByVal request As PluginWebService.PluginService.GetDateTypeListRequest) As PluginWebService.PluginService.GetDateTypeListResponse
    
    ''' <summary>
    ''' This reply comes from GetMySpaceListResponse. Like every reply here, it is fully read before
    ''' the call returns, so its size counts against the binding's received-message quota.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMySpaceList", ReplyAction:="*")>  _
    Function GetMySpaceList(ByVal request As PluginWebService.PluginService.GetMySpaceListRequest) As PluginWebService.PluginService.GetMySpaceListResponse
    
    ''' <summary>
    ''' GetAttachableObjects is request/reply. A fault from the server surfaces to the caller as an
    ''' exception.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetAttachableObjects", ReplyAction:="*")>  _
    Function GetAttachableObjects(ByVal request As PluginWebService.PluginService.GetAttachableObjectsRequest) As PluginWebService.PluginService.GetAttachableObjectsResponse
    
    ''' <summary>
    ''' GetGroupName, GetSpaceGroups and GetMyGroups are three separate operations, each with its
    ''' own message pair.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetGroupName", ReplyAction:="*")>  _
    Function GetGroupName(ByVal request As PluginWebService.PluginService.GetGroupNameRequest) As PluginWebService.PluginService.GetGroupNameResponse
    
    ''' <summary>
    ''' GetSpaceUsers, GetSpaceAdmins and GetSystemAdmins are each a separate round trip. One reply
    ''' does not carry the others' lists.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceUsers", ReplyAction:="*")>  _
    Function GetSpaceUsers(ByVal request As PluginWebService.PluginService.GetSpaceUsersRequest) As PluginWebService.PluginService.GetSpaceUsersResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceAdmins", ReplyAction:="*")>  _
    Function GetSpaceAdmins(ByVal request As PluginWebService.PluginService.GetSpaceAdminsRequest) As PluginWebService.PluginService.GetSpaceAdminsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemAdmins", ReplyAction:="*")>  _
    Function GetSystemAdmins(ByVal request As PluginWebService.PluginService.GetSystemAdminsRequest) As PluginWebService.PluginService.GetSystemAdminsResponse
    
    ''' <summary>
    ''' GetSpaceGroups takes its own request type, distinct from the one used by GetMyGroups below.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceGroups", ReplyAction:="*")>  _
    Function GetSpaceGroups(ByVal request As PluginWebService.PluginService.GetSpaceGroupsRequest) As PluginWebService.PluginService.GetSpaceGroupsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMyGroups", ReplyAction:="*")>  _
    Function GetMyGroups(ByVal request As PluginWebService.PluginService.GetMyGroupsRequest) As PluginWebService.PluginService.GetMyGroupsResponse
    
    ''' <summary>
    ''' GetMyPermissionMap and GetGroupPermissionMap are distinct Actions. Each map is read from its
    ''' own response type.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMyPermissionMap", ReplyAction:="*")>  _
    Function GetMyPermissionMap(ByVal request As PluginWebService.PluginService.GetMyPermissionMapRequest) As PluginWebService.PluginService.GetMyPermissionMapResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetGroupPermissionMap", ReplyAction:="*")>  _
    Function GetGroupPermissionMap(ByVal request As PluginWebService.PluginService.GetGroupPermissionMapRequest) As PluginWebService.PluginService.GetGroupPermissionMapResponse
    
    ''' <summary>
    ''' GetSystemOnlineUsers and GetSpaceOnlineUsers are separate calls. Each reply is a snapshot
    ''' taken when the server answered that call.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemOnlineUsers", ReplyAction:="*")>  _
    Function GetSystemOnlineUsers(ByVal request As PluginWebService.PluginService.GetSystemOnlineUsersRequest) As PluginWebService.PluginService.GetSystemOnlineUsersResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceOnlineUsers", ReplyAction:="*")>  _
    Function GetSpaceOnlineUsers(ByVal request As PluginWebService.PluginService.GetSpaceOnlineUsersRequest) As PluginWebService.PluginService.GetSpaceOnlineUsersResponse
    
    ''' <summary>
    ''' GetActiveSpaceGismos follows the same wrapped request/reply pattern as the rest of the
    ''' interface.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetActiveSpaceGismos", ReplyAction:="*")>  _
    Function GetActiveSpaceGismos(ByVal request As PluginWebService.PluginService.GetActiveSpaceGismosRequest) As PluginWebService.PluginService.GetActiveSpaceGismosResponse
    
    ''' <summary>
    ''' This is the last operation in the contract. Adding an operation means adding a method here
    ''' with its own Action, and adding the matching message types.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetWorkshopImagesPath", ReplyAction:="*")>  _
    Function GetWorkshopImagesPath(ByVal request As PluginWebService.PluginService.GetWorkshopImagesPathRequest) As PluginWebService.PluginService.GetWorkshopImagesPathResponse
End Interface

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RecurringType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum RecurringType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    No = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Daily = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Weekly = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Monthly = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Annually = 4
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLBraketType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLBraketType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btNone = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btStart = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btEnd = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btDoubleStart = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btDoubleEnd = 4
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLCondType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLCondType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ctWhere = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ctJoin = 1
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLCondition", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLCondition
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLess = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondEQ = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondMore = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondBetween = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondOut = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLessEQ = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondMoreEQ = 6
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondNotEQ = 7
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLike = 8
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondIn = 9
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondISNULL = 10
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerDateType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerDateType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Create = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Complete = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    View = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Due = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Assigned = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 5
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerStatus", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerStatus
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Active = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Complete = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Waiting = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Deffered = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Cancel = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Incomplete = 6
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerUserType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerUserType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Requester = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Owner = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    StageOwner = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    LastOwner = 4
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerVisibility", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerVisibility
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    cvPrivate = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    cvProtected = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    cvPublic = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLLinkType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLLinkType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ltAnd = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ltOR = 1
End Enum

''' <summary>
''' None of the EnumMember attributes sets a Value, so the serializer writes these members by name.
''' Renaming a member breaks exchange with the server, while the numbers matter only inside this
''' program. The numeric order differs from TLContainerVisibility: an integer cast would turn
''' stPrivate (1) into cvProtected (1) and stProtected (2) into cvPublic (2).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLSensitiveType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLSensitiveType As Integer
    
    ''' <summary>
    ''' stPublic is 0, the default value of the type, so a field of this type that is never assigned
    ''' holds stPublic and serializes as that name.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    stPublic = 0
    
    ''' <summary>
    ''' Numbered casts between enums do not keep meaning. Cast to WSVisibilityType, stPrivate (1)
    ''' becomes wsvSpace (1).
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    stPrivate = 1
    
    ''' <summary>
    ''' 2 is the highest defined value. An integer outside 0 to 2 cast to this type is not a member,
    ''' and the data contract serializer throws when it tries to write it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    stProtected = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSMailType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum WSMailType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsmInnerMail = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsmNotification = 1
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSPermissionType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum WSPermissionType
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvGlobal = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvSpace = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvPlugin = 2
End Enum

''' <summary>
''' Like the other enums, this one serializes by member name. WSPermissionType also defines wsvSpace
''' with value 1, so code must qualify the member with its enum name to pick the right one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="WSVisibilityType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum WSVisibilityType As Integer
    
    ''' <summary>
    ''' wsvPrivate is 0, so an unassigned field of this type defaults to it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvPrivate = 0
    
    ''' <summary>
    ''' wsvSpace lies numerically between private (0) and public (2). For example, a numeric test
    ''' such as value &gt;= wsvSpace matches both wsvSpace (1) and wsvPublic (2).
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvSpace = 1
    
    ''' <summary>
    ''' The value 2 is also wsvPlugin in WSPermissionType and cvPublic in TLContainerVisibility. The
    ''' names differ, so converting between these enums by number is not a name-for-name match.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    wsvPublic = 2
End Enum
