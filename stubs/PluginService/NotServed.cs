// Stand-in for the platform's plugin service: the operations of the contract that the facade
// (001_DotNetFacade) never calls. The stand-in doesn't serve them.
using System.ServiceModel;
using PluginWebService.PluginService;

namespace PluginServiceStub
{
    public partial class PluginManagerService
    {
        private static FaultException NotServed(string operation)
        {
            return new FaultException(operation + " is not served by this stand-in");
        }

        public GetRowsDSPluginResponse GetRowsDSPlugin(GetRowsDSPluginRequest request) { throw NotServed("GetRowsDSPlugin"); }

        public GetPluginIconResponse GetPluginIcon(GetPluginIconRequest request) { throw NotServed("GetPluginIcon"); }

        public DeletePluginPermissionIDResponse DeletePluginPermissionID(DeletePluginPermissionIDRequest request) { throw NotServed("DeletePluginPermissionID"); }

        public GetContainerPermissionResponse GetContainerPermission(GetContainerPermissionRequest request) { throw NotServed("GetContainerPermission"); }

        public GetPluginIDByAttachmentIDResponse GetPluginIDByAttachmentID(GetPluginIDByAttachmentIDRequest request) { throw NotServed("GetPluginIDByAttachmentID"); }

        public GetPluginVersionByAttachmentIDResponse GetPluginVersionByAttachmentID(GetPluginVersionByAttachmentIDRequest request) { throw NotServed("GetPluginVersionByAttachmentID"); }

        public GetPluginNameByAttachmentIDResponse GetPluginNameByAttachmentID(GetPluginNameByAttachmentIDRequest request) { throw NotServed("GetPluginNameByAttachmentID"); }

        public GetTHDbStuctResponse GetTHDbStuct(GetTHDbStuctRequest request) { throw NotServed("GetTHDbStuct"); }

        public DeleteMainContainerResponse DeleteMainContainer(DeleteMainContainerRequest request) { throw NotServed("DeleteMainContainer"); }

        public PermanentDeleteMainContainerResponse PermanentDeleteMainContainer(PermanentDeleteMainContainerRequest request) { throw NotServed("PermanentDeleteMainContainer"); }

        public DeleteMainContainerByAttachmentIDResponse DeleteMainContainerByAttachmentID(DeleteMainContainerByAttachmentIDRequest request) { throw NotServed("DeleteMainContainerByAttachmentID"); }

        public ChangeContainerStatusResponse ChangeContainerStatus(ChangeContainerStatusRequest request) { throw NotServed("ChangeContainerStatus"); }

        public GetContainerStatusResponse GetContainerStatus(GetContainerStatusRequest request) { throw NotServed("GetContainerStatus"); }

        public GetNewContainerURLResponse GetNewContainerURL(GetNewContainerURLRequest request) { throw NotServed("GetNewContainerURL"); }

        public GetContainerURLResponse GetContainerURL(GetContainerURLRequest request) { throw NotServed("GetContainerURL"); }

        public GetRecordIDByAttachmentIDResponse GetRecordIDByAttachmentID(GetRecordIDByAttachmentIDRequest request) { throw NotServed("GetRecordIDByAttachmentID"); }

        public GetTLTableDefResponse GetTLTableDef(GetTLTableDefRequest request) { throw NotServed("GetTLTableDef"); }

        public GetSystemSettingValueResponse GetSystemSettingValue(GetSystemSettingValueRequest request) { throw NotServed("GetSystemSettingValue"); }

        public GetContainerStatusListResponse GetContainerStatusList(GetContainerStatusListRequest request) { throw NotServed("GetContainerStatusList"); }

        public GetDateTypeListResponse GetDateTypeList(GetDateTypeListRequest request) { throw NotServed("GetDateTypeList"); }

        public GetMySpaceListResponse GetMySpaceList(GetMySpaceListRequest request) { throw NotServed("GetMySpaceList"); }

        public GetAttachableObjectsResponse GetAttachableObjects(GetAttachableObjectsRequest request) { throw NotServed("GetAttachableObjects"); }

        public GetGroupNameResponse GetGroupName(GetGroupNameRequest request) { throw NotServed("GetGroupName"); }

        public GetSystemOnlineUsersResponse GetSystemOnlineUsers(GetSystemOnlineUsersRequest request) { throw NotServed("GetSystemOnlineUsers"); }

        public GetSpaceAdminsResponse GetSpaceAdmins(GetSpaceAdminsRequest request) { throw NotServed("GetSpaceAdmins"); }

        public GetSystemAdminsResponse GetSystemAdmins(GetSystemAdminsRequest request) { throw NotServed("GetSystemAdmins"); }

        public GetSpaceGroupsResponse GetSpaceGroups(GetSpaceGroupsRequest request) { throw NotServed("GetSpaceGroups"); }

        public GetGroupPermissionMapResponse GetGroupPermissionMap(GetGroupPermissionMapRequest request) { throw NotServed("GetGroupPermissionMap"); }

        public GetActiveSpaceGismosResponse GetActiveSpaceGismos(GetActiveSpaceGismosRequest request) { throw NotServed("GetActiveSpaceGismos"); }

        public GetWorkshopImagesPathResponse GetWorkshopImagesPath(GetWorkshopImagesPathRequest request) { throw NotServed("GetWorkshopImagesPath"); }
    }
}
