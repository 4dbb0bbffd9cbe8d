' Declares a SOAP service contract for managing plugins, and the enumerations that travel inside
' its messages. Each operation of the interface takes exactly one request message object and
' returns exactly one response message object, both from the PluginWebService.PluginService
' namespace. A WCF channel or client built on the interface serializes the request, sends it with
' the operation's SOAP action, and turns the reply back into the response object. The enums are
' data contracts shared with the service, so their member names, not their numbers, are what cross
' the wire. Nothing here holds state, and no order of calls is imposed by this code. Option Strict
' forbids implicit narrowing conversions and late binding in the file, and Option Explicit
' requires every variable to be declared.
Option Strict On
Option Explicit On



''' <summary>
''' The contract namespace sets the XML namespace of the messages and must equal the service's
''' namespace. ConfigurationName is the name that an endpoint's contract attribute in the
''' application configuration must match, or WCF cannot find the endpoint. Every Action below is
''' that namespace followed by the operation name. A mismatch with the service's description shows
''' up only at call time, as a fault or exception, never at compile time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.ZendaVex.com", ConfigurationName:="PluginService.PluginManagerServiceSoap")>  _
Public Interface PluginManagerServiceSoap
    
    ''' <summary>
    ''' WCF picks the service's target method from Action, so this string must equal the SOAPAction
    ''' the service dispatches on. ReplyAction "*" is a wildcard, so the reply's action header is
    ''' not matched against a fixed value. None of the operations sets IsOneWay, so each call blocks
    ''' until a response or a SOAP fault returns, and a fault reaches the caller as an exception
    ''' rather than as a response object.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCompanyName", ReplyAction:="*")>  _
    Function GetCompanyName(ByVal request As PluginWebService.PluginService.GetCompanyNameRequest) As PluginWebService.PluginService.GetCompanyNameResponse
    
    ''' <summary>
    ''' A data-changing call is sent exactly like a query. The contract carries no transaction or
    ''' ordering attributes, so the caller learns the outcome only from the response or a fault.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteRow", ReplyAction:="*")>  _
    Function DeleteRow(ByVal request As PluginWebService.PluginService.DeleteRowRequest) As PluginWebService.PluginService.DeleteRowResponse
    
    ''' <summary>
    ''' Parameter and result are message classes, not plain values, so adding a field means changing
    ''' the message class and the service together, while this signature stays the same.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRecords", ReplyAction:="*")>  _
    Function GetRecords(ByVal request As PluginWebService.PluginService.GetRecordsRequest) As PluginWebService.PluginService.GetRecordsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRowsDSPlugin", ReplyAction:="*")>  _
    Function GetRowsDSPlugin(ByVal request As PluginWebService.PluginService.GetRowsDSPluginRequest) As PluginWebService.PluginService.GetRowsDSPluginResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTableDef", ReplyAction:="*")>  _
    Function GetTableDef(ByVal request As PluginWebService.PluginService.GetTableDefRequest) As PluginWebService.PluginService.GetTableDefResponse
    
    ''' <summary>
    ''' This schema operation and GetRowsDSPlugin are separate round trips. A caller that needs both
    ''' pays two requests, and nothing here ties one reply to the other.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRowsDSSchema", ReplyAction:="*")>  _
    Function GetRowsDSSchema(ByVal request As PluginWebService.PluginService.GetRowsDSSchemaRequest) As PluginWebService.PluginService.GetRowsDSSchemaResponse
    
    ''' <summary>
    ''' The reply is awaited like any other operation. If the same request is retried after a
    ''' timeout, the service may receive it twice, because the contract marks nothing as idempotent.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/SaveRecord", ReplyAction:="*")>  _
    Function SaveRecord(ByVal request As PluginWebService.PluginService.SaveRecordRequest) As PluginWebService.PluginService.SaveRecordResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginName", ReplyAction:="*")>  _
    Function GetPluginName(ByVal request As PluginWebService.PluginService.GetPluginNameRequest) As PluginWebService.PluginService.GetPluginNameResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginVersion", ReplyAction:="*")>  _
    Function GetPluginVersion(ByVal request As PluginWebService.PluginService.GetPluginVersionRequest) As PluginWebService.PluginService.GetPluginVersionResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSubDomain", ReplyAction:="*")>  _
    Function GetSubDomain(ByVal request As PluginWebService.PluginService.GetSubDomainRequest) As PluginWebService.PluginService.GetSubDomainResponse
    
    ''' <summary>
    ''' The icon's content and format are defined by the response message class, not by this
    ''' declaration.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginIcon", ReplyAction:="*")>  _
    Function GetPluginIcon(ByVal request As PluginWebService.PluginService.GetPluginIconRequest) As PluginWebService.PluginService.GetPluginIconResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeletePluginPermissionID", ReplyAction:="*")>  _
    Function DeletePluginPermissionID(ByVal request As PluginWebService.PluginService.DeletePluginPermissionIDRequest) As PluginWebService.PluginService.DeletePluginPermissionIDResponse
    
    ''' <summary>
    ''' CheckPluginPermission and HasContainerPermission are distinct operations with distinct
    ''' actions. If their Action strings were swapped, each call would silently run the other
    ''' service method, because routing depends only on Action.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/CheckPluginPermission", ReplyAction:="*")>  _
    Function CheckPluginPermission(ByVal request As PluginWebService.PluginService.CheckPluginPermissionRequest) As PluginWebService.PluginService.CheckPluginPermissionResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/HasContainerPermission", ReplyAction:="*")>  _
    Function HasContainerPermission(ByVal request As PluginWebService.PluginService.HasContainerPermissionRequest) As PluginWebService.PluginService.HasContainerPermissionResponse
    
    ''' <summary>
    ''' This lookup and the next two each take their own request type keyed the same way. Fetching
    ''' ID, version and name for one attachment therefore costs three round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginIDByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginIDByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginIDByAttachmentIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginVersionByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginVersionByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginVersionByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginVersionByAttachmentIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetPluginNameByAttachmentID", ReplyAction:="*")>  _
    Function GetPluginNameByAttachmentID(ByVal request As PluginWebService.PluginService.GetPluginNameByAttachmentIDRequest) As PluginWebService.PluginService.GetPluginNameByAttachmentIDResponse
    
    ''' <summary>
    ''' The operation name, spelled as it stands, is part of the Action string and must match the
    ''' service character for character.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTHDbStuct", ReplyAction:="*")>  _
    Function GetTHDbStuct(ByVal request As PluginWebService.PluginService.GetTHDbStuctRequest) As PluginWebService.PluginService.GetTHDbStuctResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/QueryPluginData", ReplyAction:="*")>  _
    Function QueryPluginData(ByVal request As PluginWebService.PluginService.QueryPluginDataRequest) As PluginWebService.PluginService.QueryPluginDataResponse
    
    ''' <summary>
    ''' DeleteMainContainer, PermanentDeleteMainContainer and DeleteMainContainerByAttachmentID are
    ''' reached only through their own Action strings. Copying one Action onto another declaration
    ''' would route a delete to the wrong service method without any compile error.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteMainContainer", ReplyAction:="*")>  _
    Function DeleteMainContainer(ByVal request As PluginWebService.PluginService.DeleteMainContainerRequest) As PluginWebService.PluginService.DeleteMainContainerResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/RaiseContainerError", ReplyAction:="*")>  _
    Function RaiseContainerError(ByVal request As PluginWebService.PluginService.RaiseContainerErrorRequest) As PluginWebService.PluginService.RaiseContainerErrorResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/PermanentDeleteMainContainer", ReplyAction:="*")>  _
    Function PermanentDeleteMainContainer(ByVal request As PluginWebService.PluginService.PermanentDeleteMainContainerRequest) As PluginWebService.PluginService.PermanentDeleteMainContainerResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/DeleteMainContainerByAttachmentID", ReplyAction:="*")>  _
    Function DeleteMainContainerByAttachmentID(ByVal request As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDRequest) As PluginWebService.PluginService.DeleteMainContainerByAttachmentIDResponse
    
    ''' <summary>
    ''' Changing and reading a container's status are two independent calls. A GetContainerStatus
    ''' issued right after this one observes whatever the service stored by then, since the contract
    ''' carries no session.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/ChangeContainerStatus", ReplyAction:="*")>  _
    Function ChangeContainerStatus(ByVal request As PluginWebService.PluginService.ChangeContainerStatusRequest) As PluginWebService.PluginService.ChangeContainerStatusResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerStatus", ReplyAction:="*")>  _
    Function GetContainerStatus(ByVal request As PluginWebService.PluginService.GetContainerStatusRequest) As PluginWebService.PluginService.GetContainerStatusResponse
    
    ''' <summary>
    ''' GetNewContainerURL and GetContainerURL differ only in Action and message types. The caller
    ''' chooses between them, and the contract keeps no link from one to the other.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetNewContainerURL", ReplyAction:="*")>  _
    Function GetNewContainerURL(ByVal request As PluginWebService.PluginService.GetNewContainerURLRequest) As PluginWebService.PluginService.GetNewContainerURLResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerURL", ReplyAction:="*")>  _
    Function GetContainerURL(ByVal request As PluginWebService.PluginService.GetContainerURLRequest) As PluginWebService.PluginService.GetContainerURLResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetRecordIDByAttachmentID", ReplyAction:="*")>  _
    Function GetRecordIDByAttachmentID(ByVal request As PluginWebService.PluginService.GetRecordIDByAttachmentIDRequest) As PluginWebService.PluginService.GetRecordIDByAttachmentIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetTLTableDef", ReplyAction:="*")>  _
    Function GetTLTableDef(ByVal request As PluginWebService.PluginService.GetTLTableDefRequest) As PluginWebService.PluginService.GetTLTableDefResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemSettingValue", ReplyAction:="*")>  _
    Function GetSystemSettingValue(ByVal request As PluginWebService.PluginService.GetSystemSettingValueRequest) As PluginWebService.PluginService.GetSystemSettingValueResponse
    
    ''' <summary>
    ''' Values such as the current UID or WID come from the service on each call. Nothing in this
    ''' interface caches them, so repeated calls cost repeated round trips.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCurrentUID", ReplyAction:="*")>  _
    Function GetCurrentUID(ByVal request As PluginWebService.PluginService.GetCurrentUIDRequest) As PluginWebService.PluginService.GetCurrentUIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetCurrentWID", ReplyAction:="*")>  _
    Function GetCurrentWID(ByVal request As PluginWebService.PluginService.GetCurrentWIDRequest) As PluginWebService.PluginService.GetCurrentWIDResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetUserName", ReplyAction:="*")>  _
    Function GetUserName(ByVal request As PluginWebService.PluginService.GetUserNameRequest) As PluginWebService.PluginService.GetUserNameResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceName", ReplyAction:="*")>  _
    Function GetSpaceName(ByVal request As PluginWebService.PluginService.GetSpaceNameRequest) As PluginWebService.PluginService.GetSpaceNameResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetWorkshopUploadPath", ReplyAction:="*")>  _
    Function GetWorkshopUploadPath(ByVal request As PluginWebService.PluginService.GetWorkshopUploadPathRequest) As PluginWebService.PluginService.GetWorkshopUploadPathResponse
    
    ''' <summary>
    ''' Lists like this one come back inside the response message. An empty list and a missing one
    ''' are told apart by the response class, not by this signature.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetContainerStatusList", ReplyAction:="*")>  _
    Function GetContainerStatusList(ByVal request As PluginWebService.PluginService.GetContainerStatusListRequest) As PluginWebService.PluginService.GetContainerStatusListResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetDateTypeList", ReplyAction:="*")>  _
    Function GetDateTypeList(ByVal request As PluginWebService.PluginService.GetDateTypeListRequest) As PluginWebService.PluginService.GetDateTypeListResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMySpaceList", ReplyAction:="*")>  _
    Function GetMySpaceList(ByVal request As PluginWebService.PluginService.GetMySpaceListRequest) As PluginWebService.PluginService.GetMySpaceListResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetAttachableObjects", ReplyAction:="*")>  _
    Function GetAttachableObjects(ByVal request As PluginWebService.PluginService.GetAttachableObjectsRequest) As PluginWebService.PluginService.GetAttachableObjectsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetGroupName", ReplyAction:="*")>  _
    Function GetGroupName(ByVal request As PluginWebService.PluginService.GetGroupNameRequest) As PluginWebService.PluginService.GetGroupNameResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceUsers", ReplyAction:="*")>  _
    Function GetSpaceUsers(ByVal request As PluginWebService.PluginService.GetSpaceUsersRequest) As PluginWebService.PluginService.GetSpaceUsersResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceAdmins", ReplyAction:="*")>  _
    Function GetSpaceAdmins(ByVal request As PluginWebService.PluginService.GetSpaceAdminsRequest) As PluginWebService.PluginService.GetSpaceAdminsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemAdmins", ReplyAction:="*")>  _
    Function GetSystemAdmins(ByVal request As PluginWebService.PluginService.GetSystemAdminsRequest) As PluginWebService.PluginService.GetSystemAdminsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceGroups", ReplyAction:="*")>  _
    Function GetSpaceGroups(ByVal request As PluginWebService.PluginService.GetSpaceGroupsRequest) As PluginWebService.PluginService.GetSpaceGroupsResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMyGroups", ReplyAction:="*")>  _
    Function GetMyGroups(ByVal request As PluginWebService.PluginService.GetMyGroupsRequest) As PluginWebService.PluginService.GetMyGroupsResponse
    
    ''' <summary>
    ''' GetMyPermissionMap and GetGroupPermissionMap are separate operations with separate request
    ''' types. The map's shape is fixed by their response classes.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetMyPermissionMap", ReplyAction:="*")>  _
    Function GetMyPermissionMap(ByVal request As PluginWebService.PluginService.GetMyPermissionMapRequest) As PluginWebService.PluginService.GetMyPermissionMapResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetGroupPermissionMap", ReplyAction:="*")>  _
    Function GetGroupPermissionMap(ByVal request As PluginWebService.PluginService.GetGroupPermissionMapRequest) As PluginWebService.PluginService.GetGroupPermissionMapResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSystemOnlineUsers", ReplyAction:="*")>  _
    Function GetSystemOnlineUsers(ByVal request As PluginWebService.PluginService.GetSystemOnlineUsersRequest) As PluginWebService.PluginService.GetSystemOnlineUsersResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetSpaceOnlineUsers", ReplyAction:="*")>  _
    Function GetSpaceOnlineUsers(ByVal request As PluginWebService.PluginService.GetSpaceOnlineUsersRequest) As PluginWebService.PluginService.GetSpaceOnlineUsersResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetActiveSpaceGismos", ReplyAction:="*")>  _
    Function GetActiveSpaceGismos(ByVal request As PluginWebService.PluginService.GetActiveSpaceGismosRequest) As PluginWebService.PluginService.GetActiveSpaceGismosResponse
    
    ''' <summary>
    ''' This is the last operation. A new one needs a method with an OperationContract whose Action
    ''' matches the service, plus matching request and response message classes.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.ZendaVex.com/GetWorkshopImagesPath", ReplyAction:="*")>  _
    Function GetWorkshopImagesPath(ByVal request As PluginWebService.PluginService.GetWorkshopImagesPathRequest) As PluginWebService.PluginService.GetWorkshopImagesPathResponse
End Interface

''' <summary>
''' DataContractSerializer writes a member of this enum as its name, not its Integer value. Renaming
''' a member breaks the exchange with the service, while a changed number matters only to local code
''' that casts. An undefined value such as CType(7, RecurringType) cannot be serialized and fails
''' when the message is sent, and an unknown name received from the service fails deserialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RecurringType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum RecurringType As Integer
    
    ''' <summary>
    ''' Zero is the default of any unset field of this type, so such a field reads as No.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    No = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Daily = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Weekly = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Monthly = 3
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Annually = 4
End Enum

''' <summary>
''' The member names are the serialized text, so they must stay exactly as spelled to match the
''' service.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLBraketType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLBraketType As Integer
    
    ''' <summary>
    ''' As the zero member, btNone is what an unset TLBraketType field holds.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btNone = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btStart = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btEnd = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btDoubleStart = 3
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    btDoubleEnd = 4
End Enum

''' <summary>
''' Only two members exist, so a name other than ctWhere or ctJoin arriving from the service fails
''' deserialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLCondType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLCondType As Integer
    
    ''' <summary>
    ''' An unset TLCondType field is 0, which reads as ctWhere.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ctWhere = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ctJoin = 1
End Enum

''' <summary>
''' The numbers do not follow any grouping of the operators; CondLessEQ is 5, after CondOut. Code
''' that casts these values to Integer depends on them, so a new member should take the next free
''' number, 11, rather than shift the existing ones.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLCondition", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLCondition As Integer
    
    ''' <summary>
    ''' Because CondLess is 0, an unset TLCondition field means CondLess rather than a neutral
    ''' choice, and it is serialized as that name.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLess = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondEQ = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondMore = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondBetween = 3
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondOut = 4
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLessEQ = 5
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondMoreEQ = 6
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondNotEQ = 7
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondLike = 8
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondIn = 9
    
    ''' <summary>
    ''' CondISNULL is the highest value at 10. Casting 11 or more to TLCondition yields an undefined
    ''' value that cannot be serialized.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CondISNULL = 10
End Enum

''' <summary>
''' Unlike the other enums here, the member called None is not the zero value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerDateType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerDateType As Integer
    
    ''' <summary>
    ''' An unset TLContainerDateType field holds 0, which is Create. It is not None, so code that
    ''' treats "unset" as None must assign None explicitly.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Create = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Complete = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    View = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Due = 3
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Assigned = 4
    
    ''' <summary>
    ''' None sits at 5, so tests like value = 0 do not detect it. Compare against
    ''' TLContainerDateType.None by name instead.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 5
End Enum

''' <summary>
''' Status travels by member name, so the names below must match the service's names exactly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerStatus", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerStatus As Integer
    
    ''' <summary>
    ''' Zero is None, so an unset TLContainerStatus field serializes as None.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Active = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Complete = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Waiting = 3
    
    ''' <summary>
    ''' Deffered is serialized as this exact text, and renaming it would stop statuses with this
    ''' value from round-tripping with the service.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Deffered = 4
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Cancel = 5
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Incomplete = 6
End Enum

''' <summary>
''' Five members, 0 through 4, are defined. Any other integer cast to this type cannot be sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLContainerUserType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLContainerUserType As Integer
    
    ''' <summary>
    ''' An unset TLContainerUserType field holds 0 and reads as None.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Requester = 1
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Owner = 2
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    StageOwner = 3
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    LastOwner = 4
End Enum

''' <summary>
''' Two members are defined. An unset TLLinkType field is 0, which reads as ltAnd, so callers
''' wanting ltOR must set it explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="TLLinkType", [Namespace]:="http://www.ZendaVex.com")>  _
Public Enum TLLinkType As Integer
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ltAnd = 0
    
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ltOR = 1
End Enum
