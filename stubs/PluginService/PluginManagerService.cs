// Stand-in for the platform's plugin SOAP service (PluginManagerService), which the facade
// (001_DotNetFacade) calls through the proxy (002). It implements the proxy's own contract,
// PluginManagerServiceSoap, but only the operations the facade calls; the others fault. Every
// call names a plugin page by its key; the settings file says which user and space the page
// belongs to. Tables, rows, containers, visibility and permissions live in the Store.
using System;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel;
using PluginWebService.PluginService;

namespace PluginServiceStub
{
    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, ConcurrencyMode = ConcurrencyMode.Single,
                     IncludeExceptionDetailInFaults = true)]
    public partial class PluginManagerService : PluginManagerServiceSoap
    {
        private readonly Store m_store;
        private readonly Settings m_settings;

        /// <summary>Mails sent through SendMail and errors raised by pages, as the platform would deliver them.</summary>
        public readonly List<string> Outbox = new List<string>();

        public PluginManagerService(Store store)
        {
            m_store = store;
            m_settings = store.Settings;
        }

        private UserInfo User(long id)
        {
            UserInfo u;
            return m_settings.Users.TryGetValue(id, out u) ? u : null;
        }

        // ---------------------------------------------------------------- identity

        public GetCompanyNameResponse GetCompanyName(GetCompanyNameRequest request)
        {
            m_store.Page(request.Body.plGUID);
            return new GetCompanyNameResponse(new GetCompanyNameResponseBody(m_settings.Company));
        }

        public GetPluginNameResponse GetPluginName(GetPluginNameRequest request)
        {
            m_store.Page(request.Body.plGuid);
            return new GetPluginNameResponse(new GetPluginNameResponseBody(m_settings.Plugin));
        }

        public GetPluginVersionResponse GetPluginVersion(GetPluginVersionRequest request)
        {
            m_store.Page(request.Body.plGuid);
            return new GetPluginVersionResponse(new GetPluginVersionResponseBody(m_settings.PluginVersion));
        }

        public GetSubDomainResponse GetSubDomain(GetSubDomainRequest request)
        {
            m_store.Page(request.Body.plGuid);
            return new GetSubDomainResponse(new GetSubDomainResponseBody(m_settings.SubDomain));
        }

        public GetCurrentUIDResponse GetCurrentUID(GetCurrentUIDRequest request)
        {
            return new GetCurrentUIDResponse(new GetCurrentUIDResponseBody(m_store.Page(request.Body.plGuid).UserId));
        }

        public GetCurrentWIDResponse GetCurrentWID(GetCurrentWIDRequest request)
        {
            return new GetCurrentWIDResponse(new GetCurrentWIDResponseBody(m_store.Page(request.Body.plGuid).SpaceId));
        }

        public GetUserNameResponse GetUserName(GetUserNameRequest request)
        {
            m_store.Page(request.Body.plGuid);
            var u = User(request.Body.UID);
            return new GetUserNameResponse(new GetUserNameResponseBody(u == null ? null : u.Name));
        }

        public GetUserPictureResponse GetUserPicture(GetUserPictureRequest request)
        {
            m_store.Page(request.Body.plGuid);
            var u = User(request.Body.UID);
            return new GetUserPictureResponse(new GetUserPictureResponseBody(u == null ? null : u.Picture));
        }

        public GetSpaceNameResponse GetSpaceName(GetSpaceNameRequest request)
        {
            m_store.Page(request.Body.plGuid);
            string name;
            m_settings.Spaces.TryGetValue(request.Body.WID, out name);
            return new GetSpaceNameResponse(new GetSpaceNameResponseBody(name));
        }

        public GetWorkshopUploadPathResponse GetWorkshopUploadPath(GetWorkshopUploadPathRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            return new GetWorkshopUploadPathResponse(new GetWorkshopUploadPathResponseBody(string.Format(m_settings.UploadPath, page.SpaceId)));
        }

        public GetMyGroupsResponse GetMyGroups(GetMyGroupsRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            var ids = new ArrayOfLong();
            ids.AddRange(User(page.UserId).Groups);
            return new GetMyGroupsResponse(new GetMyGroupsResponseBody(ids));
        }

        public GetSpaceOnlineUsersResponse GetSpaceOnlineUsers(GetSpaceOnlineUsersRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            var ids = new ArrayOfLong();
            ids.AddRange(m_settings.Users.Values.Where(u => u.Online && u.Spaces.Contains(page.SpaceId)).Select(u => u.Id));
            return new GetSpaceOnlineUsersResponse(new GetSpaceOnlineUsersResponseBody(ids));
        }

        public GetSpaceUsersResponse GetSpaceUsers(GetSpaceUsersRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            var users = m_settings.Users.Values.Where(u => u.Spaces.Contains(page.SpaceId))
                .Select(u => new THUserData { UserID = u.Id, Name = u.Name, FirstName = u.FirstName, LastName = u.LastName }).ToArray();
            return new GetSpaceUsersResponse(new GetSpaceUsersResponseBody(users));
        }

        // ---------------------------------------------------------------- plugin permissions

        private static readonly string[] PermissionTypes = { "global", "space", "plugin" };   // WSPermissionType

        private bool Granted(PermissionInfo p, long userId)
        {
            var u = User(userId);
            return u != null && p.Groups.Intersect(u.Groups).Any();
        }

        public GetPermissionIDResponse GetPermissionID(GetPermissionIDRequest request)
        {
            var data = request.Body.dataRequest;
            m_store.Page(data.Key);
            var p = m_settings.Permissions.FirstOrDefault(x => x.Name == data.PermissionName && x.Type == PermissionTypes[(int)data.PermissionType]);
            return new GetPermissionIDResponse(new GetPermissionIDResponseBody(p == null ? 0 : p.Id));
        }

        public CheckPluginPermissionResponse CheckPluginPermission(CheckPluginPermissionRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            bool granted = m_settings.Permissions.Any(p => p.Type == "plugin" && p.Name == request.Body.Permission_Name && Granted(p, page.UserId));
            return new CheckPluginPermissionResponse(new CheckPluginPermissionResponseBody(granted));
        }

        public GetMyPermissionMapResponse GetMyPermissionMap(GetMyPermissionMapRequest request)
        {
            m_store.Page(request.Body.plGuid);
            var ids = new ArrayOfLong();
            ids.AddRange(m_settings.Permissions.Where(p => Granted(p, request.Body.UId)).Select(p => p.Id));
            return new GetMyPermissionMapResponse(new GetMyPermissionMapResponseBody(ids));
        }

        // ---------------------------------------------------------------- mail and errors

        public SendMailResponse SendMail(SendMailRequest request)
        {
            var mail = request.Body.MailData;
            var page = m_store.Page(mail.Key);
            var to = (mail.UserList ?? new ArrayOfLong()).Select(id =>
            {
                var u = User(id);
                if (u == null) throw new FaultException(string.Format("Unknown user {0}", id));
                return u.Name;
            }).ToList();
            Outbox.Add(string.Format("{0} from {1} to {2}: {3}\n{4}", mail.MailType, User(page.UserId).Name, string.Join(", ", to), mail.MailHeader, mail.MailBody));
            Console.WriteLine(Outbox[Outbox.Count - 1]);
            return new SendMailResponse(new SendMailResponseBody());
        }

        public RaiseContainerErrorResponse RaiseContainerError(RaiseContainerErrorRequest request)
        {
            var page = m_store.Page(request.Body.plGuid);
            Outbox.Add(string.Format("container error for {0}: {1}", User(page.UserId).Name, request.Body.errString));
            Console.WriteLine(Outbox[Outbox.Count - 1]);
            return new RaiseContainerErrorResponse(new RaiseContainerErrorResponseBody(true));
        }

        // ---------------------------------------------------------------- tables and rows

        public GetRowsDSSchemaResponse GetRowsDSSchema(GetRowsDSSchemaRequest request)
        {
            m_store.Page(request.Body.plGuid);
            var t = m_store.Table(request.Body.TableName);
            return new GetRowsDSSchemaResponse(new GetRowsDSSchemaResponseBody(Store.Xml(Store.SchemaDataSet(t))));
        }

        public GetRecordsResponse GetRecords(GetRecordsRequest request)
        {
            var d = request.Body.dataRequest;
            var res = Records(d, d.CurrentWorkshop ? Store.Private : Store.Space);
            return new GetRecordsResponse(new GetRecordsResponseBody(res));
        }

        public GetRecordsExResponse GetRecordsEx(GetRecordsExRequest request)
        {
            var d = request.Body.dataRequest;
            return new GetRecordsExResponse(new GetRecordsExResponseBody(Records(d, (int)d.CntVisibilityType)));
        }

        private WSGetDataResponse Records(WSGetDataRequest d, int scope)
        {
            var page = m_store.Page(d.Key);
            var t = m_store.Table(d.TableName);
            var f = d.DataFilter;
            var conds = f == null || f.ConditionList == null ? null : f.ConditionList.Select(c => new Cond
            {
                Column = c.column, Condition = (int)c.SQLCondition, Params = c.SQLParameters, CondType = (int)c.condType,
                LinkType = (int)c.LinkType, Braket = (int)c.Braket, Coalesce = c.CoalesceValue
            }).ToList();
            var sort = f == null || f.ConditionSort == null ? null : f.ConditionSort.Where(s => s != null).Select(s => Tuple.Create(s.Column, s.Descent)).ToList();
            var ds = m_store.Select(page, t, d.FieldName, d.RecordID, scope, conds, sort, f == null ? null : Kernel(f.KernelFilter));
            return new WSGetDataResponse { StrData = Store.Xml(ds) };
        }

        private static KernelFilter Kernel(TLKernelDataFilter k)
        {
            if (k == null) return null;
            var kf = new KernelFilter { FirstCount = k.FirstCount, Status = (int)k.Status, SensitiveColumns = k.SensitiveColumns };
            if (k.DateFilters != null) kf.Dates.AddRange(k.DateFilters.Select(x => Tuple.Create((int)x.DateField, x.DateStart, x.DateEnd)));
            if (k.UserFilters != null) kf.Users.AddRange(k.UserFilters.Select(x => Tuple.Create((int)x.UserType, x.UserID)));
            return kf;
        }

        public SaveRecordResponse SaveRecord(SaveRecordRequest request)
        {
            var s = request.Body.SaveData;
            var id = m_store.Save(m_store.Page(s.Key), m_store.Table(s.TableName), s.StrData, true, s.RecordPublicName, s.ContainerHeader);
            return new SaveRecordResponse(new SaveRecordResponseBody(new WSSaveDataResponse { RecordID = id }));
        }

        public SaveTableResponse SaveTable(SaveTableRequest request)
        {
            var s = request.Body.SaveData;
            if (m_store.Save(m_store.Page(s.Key), m_store.Table(s.TableName), s.StrData, false, s.RecordPublicName, null) == 0)
                throw new FaultException(string.Format("Nothing saved in table {0}", s.TableName));
            return new SaveTableResponse(new SaveTableResponseBody());
        }

        public DeleteRowResponse DeleteRow(DeleteRowRequest request)
        {
            var b = request.Body;
            var page = m_store.Page(b.plGuid);
            var t = m_store.Table(b.TableName);
            bool done = false;
            foreach (var row in m_store.FindRows(t, b.FiledName, b.RecordID).Where(r => m_store.HasPrivilege(t, r, page, "CanEditContainer")))
            {
                m_store.Delete(t, row, b.bSingleItem);
                done = true;
            }
            return new DeleteRowResponse(new DeleteRowResponseBody(done));
        }

        // ---------------------------------------------------------------- visibility and privileges

        private Store.RowInfo VisibleRow(string key, string table, string field, long id, out PageInfo page, out TableInfo t)
        {
            page = m_store.Page(key);
            t = m_store.Table(table);
            var row = m_store.FindRow(t, field, id);
            if (!m_store.VisibleBy(row.Visibility, row, page)) throw new FaultException(string.Format("No record {0} in table {1}", id, t.Name));
            return row;
        }

        public GetExternalItemLinkResponse GetExternalItemLink(GetExternalItemLinkRequest request)
        {
            var d = request.Body.dataRequest;
            PageInfo page;
            TableInfo t;
            var row = VisibleRow(d.Key, d.TableName, d.FieldName, d.RecordID, out page, out t);
            return new GetExternalItemLinkResponse(new GetExternalItemLinkResponseBody(string.Format(m_settings.ItemLink, Uri.EscapeDataString(t.Name), row.Id)));
        }

        public GetItemPermissionTypeResponse GetItemPermissionType(GetItemPermissionTypeRequest request)
        {
            var d = request.Body.dataRequest;
            PageInfo page;
            TableInfo t;
            var row = VisibleRow(d.Key, d.TableName, d.FieldName, d.RecordID, out page, out t);
            // A privilege never set is the owner's alone.
            int vis = string.IsNullOrEmpty(d.permissionName) ? row.Visibility : m_store.PrivilegeVisibility(t, row, d.permissionName) ?? Store.Private;
            return new GetItemPermissionTypeResponse(new GetItemPermissionTypeResponseBody((WSVisibilityType)vis));
        }

        public SetItemVisibityResponse SetItemVisibity(SetItemVisibityRequest request)
        {
            SetVisibility(request.Body.dataRequest, null, request.Body.VisibilityType);
            return new SetItemVisibityResponse(new SetItemVisibityResponseBody());
        }

        public SetItemPermissionTypeResponse SetItemPermissionType(SetItemPermissionTypeRequest request)
        {
            SetVisibility(request.Body.dataRequest, request.Body.dataRequest.permissionName, request.Body.VisibilityType);
            return new SetItemPermissionTypeResponse(new SetItemPermissionTypeResponseBody());
        }

        /// <summary>Only the owner of a row sets who sees it and who holds its privileges.</summary>
        private void SetVisibility(WSGetItemRequest d, string privilege, WSVisibilityType visibility)
        {
            PageInfo page;
            TableInfo t;
            var row = VisibleRow(d.Key, d.TableName, d.FieldName, d.RecordID, out page, out t);
            if (row.Owner != page.UserId) throw new FaultException(string.Format("Only the owner sets the visibility of record {0}", row.Id));
            m_store.SetVisibility(t, row, privilege, (int)visibility);
        }

        public HasContainerPermissionResponse HasContainerPermission(HasContainerPermissionRequest request)
        {
            var b = request.Body;
            var page = m_store.Page(b.plGuid);
            var t = m_store.Table(b.TableName);
            var row = m_store.FindRows(t, t.Key, b.RecordID).FirstOrDefault();
            bool has = row != null && m_store.HasPrivilege(t, row, page, b.PermissionID);
            return new HasContainerPermissionResponse(new HasContainerPermissionResponseBody(has));
        }
    }
}
