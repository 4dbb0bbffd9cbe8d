using System;
using System.Collections.Generic;
using System.Data;
using PluginWebService;
using System.Linq;
using PluginWebService.PluginService;

namespace DotNetFacade {
    /// <summary>
    /// Facade over the platform's web service. Every call sends the API key given at construction,
    /// and the identity values below are fetched lazily and then cached for the life of the
    /// instance.
    /// </summary>
    public class PluginManager {
        private readonly PluginManagerServiceSoapClient _soapClient;
        private readonly string _apiKey;
        private string _userName;
        private long _userId;
        private long _wsId;
        private string _companyName;
        private List<long> _groupIds;
        private string _plName;
        private int _plVersion;
        private string _subDomain;
        private List<long> _onLineUserIds;

        public string ApiKey {
            get { return _apiKey; }
        }


        public string CurrentUserName {
            // Fetched once and cached. A null reply is not cached, so the service is asked again
            // on the next read.
            get { return _userName ?? (_userName = _soapClient.GetUserName(_apiKey, CurrentUserId)); }
        }

        public string UserUploadPath {
            get { return _soapClient.GetWorkshopUploadPath(_apiKey); }
        }


        /// <summary>
        /// Zero means "not fetched yet", so a service reply of 0 is never cached and is requested
        /// again on every read.
        /// </summary>
        public long CurrentUserId {
            get {
                return
                    _userId != 0
                        ? _userId
                        : _userId = _soapClient.GetCurrentUID(_apiKey);
            }
        }

        /// <summary>
        /// Same rule as CurrentUserId: a workspace id of 0 is fetched again on every read.
        /// </summary>
        public long CurrentSpaceId {
            get {
                return
                    _wsId != 0
                        ? _wsId
                        : _wsId = _soapClient.GetCurrentWID(_apiKey);
            }
        }

        public string CompanyName {
            get { return _companyName ?? (_companyName = _soapClient.GetCompanyName(_apiKey)); }
        }

        /// <summary>
        /// The list is built once from the service reply and the same instance is returned
        /// afterwards. Callers that change it change the cache.
        /// </summary>
        public IList<long> GroupIds {
            get {
                if (_groupIds == null) {
                    _groupIds = new List<long>();
                    foreach (var groupId in _soapClient.GetMyGroups(_apiKey)) {
                        _groupIds.Add(groupId);
                    }
                }
                return _groupIds;
            }
        }

        public string PluginName {
            get { return _plName ?? (_plName = _soapClient.GetPluginName(_apiKey)); }
        }

        public int PluginVersion {
            // _plVersion is never assigned, so every read calls the service.
            get { return _plVersion > 0 ? _plVersion : _soapClient.GetPluginVersion(_apiKey); }
        }

        public string SubDomain {
            // Cached in its own field.
            get { return _subDomain ?? (_subDomain = _soapClient.GetSubDomain(_apiKey)); }
        }

        /// <summary>
        /// Built once and cached, so later reads do not reflect users who have since come online or
        /// gone offline.
        /// </summary>
        public IList<long> OnlineSpaceUsers {
            get {
                if (_onLineUserIds == null) {
                    _onLineUserIds = new List<long>();
                    foreach (var onlineUserId in _soapClient.GetSpaceOnlineUsers(_apiKey, CurrentUserId)) {
                        _onLineUserIds.Add(onlineUserId);
                    }
                }
                return _onLineUserIds;
            }
        }

        /// <summary>
        /// The service client is created from the current HTTP context, so construction needs a
        /// live web request.
        /// </summary>
        public PluginManager(string apiKey) {
            _apiKey = apiKey;
            _soapClient = ApiUtility.GetService();
        }

        public void RaiseContainerError(string message) {
            _soapClient.RaiseContainerError(_apiKey, message);
        }

        public byte[] GetUserPicture(long userID) {
            return _soapClient.GetUserPicture(_apiKey, userID);
        }

        /// <summary>
        ///     This method returns table schema, throws PlatformArgumentException if the table name is wrong
        /// </summary>
        /// <param name="tableName"></param>
        /// <returns></returns>
        public DataTable GetTableSchema(string tableName) {
            // Any failure, including a missing table in the returned dataset, is rethrown as
            // PlatformArgumentException. The original exception is dropped.
            try {
                var ds = ApiUtility.DeserializeDataset(_soapClient.GetRowsDSSchema(_apiKey, tableName));

                // Looks up the table by name, so the schema dataset must name its table exactly as
                // requested.
                return ds.Tables[tableName];
            } catch (Exception) {
                throw new PlatformArgumentException(
                    string.Format("Unable to retrieve table {0} schema. Check table name",
                    tableName));
            }
        }

        public void SendMail(WSMailData mailData) {
            _soapClient.SendMail(mailData);
        }

        #region CUD methods implementation

        /// <summary>
        /// Deletes a record in container table with interface input parameters
        /// </summary>
        /// <param name="tableName">table name</param>
        /// <param name="keyField">name of the key table</param>
        /// <param name="recordId">key value</param>
        /// <returns>true if success, false if failure</returns>
        public bool DeleteRecord(string tableName, string keyField, long recordId) {
            // Passes hardDelete true, so the row is removed permanently.
            return InnerDeleteRecord(tableName, keyField, recordId, true);
        }


        /// <summary>
        /// Removes a record from container table without deleting it permanently
        /// </summary>
        /// <param name="tableName">table name</param>
        /// <param name="keyField">name of the key table</param>
        /// <param name="recordId">key value</param>
        /// <returns>true is success f false if Failure</returns>
        public bool RecycleRecord(string tableName, string keyField, long recordId) {
            // Passes hardDelete false, so the row goes to the recycle bin instead of being
            // deleted.
            return InnerDeleteRecord(tableName, keyField, recordId, false);
        }

        /// <summary>
        /// Saves records in container table with interface input parameters
        /// </summary>
        /// <param name="accessParams">table name, records to save and container data</param>
        /// <returns>Saved record IDs and status</returns>
        public SaveRecordsResult SaveRecords(SaveParams accessParams) {
            // Status keeps its default (Success) unless a save returns a non-positive id.
            var result = new SaveRecordsResult();

            foreach (var recordData in accessParams.RecordsData) {
                // A Delete entry recycles the record and moves on to the next entry. No id is
                // added for it.
                if (recordData.Operation == SaveType.Delete) {
                    RecycleRecord(accessParams.TableName, recordData.KeyField, recordData.RecordId);
                    continue;
                }
                
                // Any operation other than Insert is treated as an update of the existing row.
                var data = recordData.Operation == SaveType.Insert
                                ? ParseNewRecord(recordData, accessParams.TableName)
                                : ParseUpdateRecord(recordData, accessParams.TableName, accessParams.OnlyCurrentSpace);
                
                var saveRequest = new WSSaveDataRequest {
                    ContainerHeader = accessParams.ContainerData,
                                                            TableName = accessParams.TableName,
                                                            Key = ApiKey,
                                                            RecordPublicName = recordData.PublicName,
                                                            StrData = ApiUtility.SerializeDataset(data)
                };

                //saving
                var id = _soapClient.SaveRecord(saveRequest).RecordID;
                // A non-positive id marks failure and stops processing. Ids of records saved
                // earlier stay in the result.
                if (id > 0) {
                    result.RecordIds.Add(id);
                } else {
                    result.Status = SaveStatus.Failure;
                    break;
                }
            }
            return result;
        }

        /// <summary>
        /// SaveTable functionality is used to save table entries without updating approval containers
        /// </summary>
        /// <param name="saveParams"></param>
        public void SaveTable(SaveTableParams saveParams) {
            // Same flow as SaveRecords but with no container header, so approval containers are
            // not updated. Updates always search only the current workspace, and no result is
            // checked.
            foreach (var recordData in saveParams.RecordsData) {
                // A Delete entry recycles the record and moves on to the next entry, as in SaveRecords.
                if (recordData.Operation == SaveType.Delete) {
                    RecycleRecord(saveParams.TableName, recordData.KeyField, recordData.RecordId);
                    continue;
                }

                var data = recordData.Operation == SaveType.Insert
                                ? ParseNewRecord(recordData, saveParams.TableName)
                                : ParseUpdateRecord(recordData, saveParams.TableName, true);

                var saveRequest = new WSSaveDataRequest {
                    TableName = saveParams.TableName,
                                                            Key = ApiKey,
                                                            RecordPublicName = recordData.PublicName,
                                                            StrData = ApiUtility.SerializeDataset(data)
                };

                //saving
                _soapClient.SaveTable(saveRequest);
            }
        }

        #endregion

        #region Exposed Data access methods

        /// <summary>
        ///  Generates an external url that can be used to view a given item from a table of a plugin/container.
        /// Necessary fields are TableName and RecordId.
        /// </summary>
        /// <param name="getParams">container of necessary fields to request an external item url</param>
        /// <returns></returns>
        public string ExternalItemUrl(GetRecordParams getParams) {
            var getItemRequest = new WSGetItemRequest {
                Key = ApiKey,
                                                          RecordID = getParams.RecordId,
                                                          TableName = getParams.TableName
            };
            return _soapClient.GetExternalItemLink(getItemRequest);
        }


        /// <summary>
        ///     Retrieves a data table for a given plugin/container.
        /// </summary>
        /// <param name="getParams"></param>
        /// <returns></returns>
        public DataTable GetRecords(GetParams getParams) {
            var dataRequest = new WSGetDataRequest {
                Key = ApiKey,
                TableName = getParams.TableName,
                DataFilter = ConvertDataFilter(getParams),
                CurrentWorkshop = getParams.OnlyCurrentSpace,
                FieldName = getParams.KeyField,
                RecordID = getParams.RecordId
            };

            var ds = ApiUtility.DeserializeDataset(_soapClient.GetRecords(dataRequest).StrData);
            // The service reply is expected to hold the requested rows as its first table.
            return ds.Tables[0];
        }

        /// <summary>
        /// Extended version of GetRecords method which has an additional VisibilityType filter to retrieve records.
        /// </summary>
        /// <param name="getParams"></param>
        /// <returns></returns>
        public DataTable GetRecordsEx(GetParamsEX getParams) {
            // Same as GetRecords but filters by container visibility instead of the
            // current-workspace flag.
            var dataRequest = new WSGetDataRequestEx {
                Key = ApiKey,
                                                         TableName = getParams.TableName,
                                                         DataFilter = ConvertDataFilter(getParams),
                                                         CntVisibilityType = getParams.VisibiltyType,
                                                         FieldName = getParams.KeyField,
                                                         RecordID = getParams.RecordId
            };

            var ds = ApiUtility.DeserializeDataset(_soapClient.GetRecordsEx(dataRequest).StrData);
            return ds.Tables[0];
        }

        /// <summary>
        /// Returns record visibility (normal,pinned or hidden) from container for given plugin table name, keyfield and record id
        /// </summary>
        /// <param name="getParams"></param>
        /// <returns></returns>
        public WSVisibilityType GetRecordVisibility(GetRecordParams getParams) {
            var getItemRequest = new WSGetItemRequestPermission {
                Key = ApiKey,
                                                                    TableName = getParams.TableName,
                                                                    FieldName = getParams.KeyField,
                                                                    RecordID = getParams.RecordId
            };

            return _soapClient.GetItemPermissionType(getItemRequest);
        }

        public void SetRecordVisibility(SetRecordPermissionParams setParams) {
            var getItemRequest = new WSGetItemRequest {
                Key = ApiKey,
                                                          TableName = setParams.TableName,
                                                          FieldName = setParams.KeyField,
                                                          RecordID = setParams.RecordId
            };

            _soapClient.SetItemVisibity(getItemRequest, setParams.VisibiltyType);
        }

        /// <summary>
        /// No filter, key or workspace flag is set, so the service's defaults for those apply.
        /// </summary>
        public DataTable GetRecords(string tableName) {
            var dataRequest = new WSGetDataRequest {
                Key = ApiKey,
                                                       TableName = tableName,
            };

            var ds = ApiUtility.DeserializeDataset(_soapClient.GetRecords(dataRequest).StrData);
            return ds.Tables[0];
        }

        /// <summary>
        /// Retrieves a data record from a table based on primary key
        /// </summary>
        /// <param name="getParams"></param>
        /// <returns></returns>
        public DataTable GetRecordById(GetParams getParams) {
            var dataRequest = new WSGetDataRequest {
                Key = ApiKey,
                CurrentWorkshop = getParams.OnlyCurrentSpace,
                FieldName = getParams.KeyField,
                RecordID = getParams.RecordId == 0 ? -1 : getParams.RecordId,
                TableName = getParams.TableName,
            };
            var ds = ApiUtility.DeserializeDataset(_soapClient.GetRecords(dataRequest).StrData);
            return ds.Tables[0];
        }

        /// <summary>
        /// Execute SQL query 
        /// </summary>
        /// <param name="query">Query criteria object</param>
        /// <returns>query result</returns>
        public DataTable ExecuteQuery(QueryData query) {
            // A new Query is created for each call, using this manager's API key.
            return new Query(_apiKey).Execute(query);
        }


        public DataTable ExecuteQueryEx(QueryData query){
            return new Query(_apiKey).ExecuteEx(query);
        }
        #endregion

        #region Exposed Space management methods
        public string GetSpaceName(long spaceId) {
            return _soapClient.GetSpaceName(ApiKey, spaceId); 
        }

        public IList<THUserData> GetSpaceUsers(string keyField) {
            // The service takes the API key and answers with the users of the current space.
            return _soapClient.GetSpaceUsers(_apiKey);
        }

        public IList<long> GetPrivilegeIds(long userId){
            return _soapClient.GetMyPermissionMap(_apiKey, userId).ToList();
        }
        #endregion

        #region Exposed privilege methods

        /// <summary>
        /// Looks up the id of a permission of plugin type by its name.
        /// </summary>
        public long GetPermissionID(string PermissionName) {
            var permissionData = new WSPermissionData {
                Key = _apiKey,
                PermissionName = PermissionName,
                PermissionType = WSPermissionType.wsvPlugin

            }; 
            return _soapClient.GetPermissionID(permissionData);
        }

        public bool HasContainerPrivilege(long recordId, string tableName, 
            ContainerPrivilege privilege) {
            // The privilege is sent as its enum member name, for example "CanEditContainer".
            return _soapClient.HasContainerPermission(_apiKey, recordId, tableName, privilege.ToString());
        }



        /// <summary>
        /// Obtains permission for given tablename and record id by calling service endpoint with a WSGetItemRequestPermission request 
        /// </summary>
        /// <param name="dataRequest"></param>
        /// <returns></returns>
        public WSVisibilityType GetItemPermissionType(WSGetItemRequestPermission dataRequest) {
            return _soapClient.GetItemPermissionType(dataRequest);
        }

        /// <summary>
        /// Sets permission for given tablename and record id by calling service endpoint with a WSGetItemRequestPermission request 
        /// </summary>
        /// <param name="setParams"></param>
        /// <param name="PermType"></param>
        public void SetRecordPermission(WSGetItemRequestPermission setParams, WSVisibilityType PermType) {
            _soapClient.SetItemPermissionType(setParams, PermType);
        }


        /// <summary>
        /// Checks user's plugin item privilege tablename and record id by calling service endpoint
        /// </summary>
        /// <param name="recordId"></param>
        /// <param name="tableName"></param>
        /// <param name="privilege"></param>
        /// <returns></returns>
        public bool HasPluginItemPrivilege(long recordId, string tableName, string privilege) {
            return _soapClient.HasContainerPermission(_apiKey, recordId, tableName, privilege);
        }

        /// <summary>
        /// Checks 'installed' plugin privilege by calling service endpoint
        /// </summary>
        /// <param name="privilegeName"></param>
        /// <returns></returns>
        public bool HasPluginPrivilege(string privilegeName) {
            return _soapClient.CheckPluginPermission(_apiKey, privilegeName);
        }
        #endregion

        #region private methods

        /// <summary>
        /// Implements delete and remove functionality using a service endpoint
        /// </summary>
        /// <param name="tableName"></param>
        /// <param name="keyField"></param>
        /// <param name="recordId"> </param>
        /// <param name="hardDelete"> </param>
        /// <returns></returns>
        private bool InnerDeleteRecord(string tableName, string keyField, long recordId, bool hardDelete) {
            // Empty names or a non-positive id throw here, before any service call is made.
            if (string.IsNullOrEmpty(keyField) || string.IsNullOrEmpty(tableName) || recordId <= 0)
                throw new PlatformArgumentException(
                    "KeyField, TableName and RecordId arguments are required to delete a record");

            return _soapClient.DeleteRow(_apiKey, tableName, keyField, recordId, hardDelete);
        }

        /// <summary>
        /// Generates a dataset with one new record data to be used by service endpoint
        /// </summary>
        /// <param name="record"></param>
        /// <param name="tableName"> </param>
        /// <returns></returns>
        private DataSet ParseNewRecord(RecordData record, string tableName) {
            //get schema from the table and create a new record
            var ds = GetDsSchema(tableName);
            // The new row takes the full table schema. Only the columns present in the caller's
            // record are copied into it, and the rest keep their schema defaults.
            var dr = ds.Tables[0].NewRow();
            foreach (DataColumn col in record.Record.Table.Columns) {
                // Every column of the caller's record must exist in the target schema, or the
                // indexer throws.
                dr[col.ColumnName] = record.Record[col.ColumnName];
            }
            // AcceptChanges followed by SetAdded leaves the row in the Added state with no
            // original version, so the DiffGram reports it as an insert.
            ds.Tables[0].Rows.Add(dr);
            ds.Tables[0].AcceptChanges();
            dr.SetAdded();

            return ds;
        }

        /// <summary>
        /// Generates a dataset with one updated record data to be used by service endpoint
        /// </summary>
        /// <param name="record"></param>
        /// <param name="tableName"> </param>
        /// <param name="onlyCWs"></param>
        /// <returns></returns>
        private DataSet ParseUpdateRecord(RecordData record, string tableName, bool onlyCWs) {
            // Loads the current row so the DiffGram carries both original and new values for the
            // update.
            var ds = ApiUtility.DeserializeDataset(_soapClient.GetRecords(new WSGetDataRequest {
                CurrentWorkshop = onlyCWs,
                                                                                                 TableName = tableName,
                                                                                                 FieldName = record.KeyField,
                                                                                                 RecordID = record.RecordId,
                                                                                                 Key = ApiKey
            }).StrData);
            // Marks the loaded values as the originals before they are overwritten. Rows[0] throws
            // if no record matches the key.
            ds.Tables[0].Rows[0].AcceptChanges();

            // Only columns present in the caller's record are changed. Other stored values are
            // sent unchanged.
            foreach (DataColumn col in record.Record.Table.Columns) {
                var val = record.Record[col.ColumnName];
                ds.Tables[0].Rows[0][col.ColumnName] = val;
            }
            return ds;
        }

        private DataSet GetDsSchema(string tableName) {
            return
                ApiUtility.DeserializeDataset(
                    _soapClient.GetRowsDSSchema(_apiKey, tableName)
                    );
        }

        /// <summary>
        /// Converts plugin facade's data filter object to service interface's data filter object
        /// </summary>
        /// <param name="getParams"></param>
        /// <returns></returns>
        private static TLTableConditionList ConvertDataFilter(GetParams getParams) {
            // With no filters, no sort and an empty kernel filter, null is sent so the service
            // applies no filter.
            if (getParams.Filters.Count == 0 && getParams.Sort == null && getParams.KernelFilter.IsClean())
                return null;

            var tlCondList = new TLTableConditionList();

            // The sort is sent as a one-entry ConditionSort array.
            if (getParams.Sort != null)
                tlCondList.ConditionSort = new[] { new TLConditionSort {
                    Column = getParams.Sort.Column,
                                                                      Descent = getParams.Sort.Descent
                } };

            if(getParams.Filters.Count > 0){
                tlCondList.ConditionList = new TLJoinerCondition[getParams.Filters.Count];
                for (int i = 0; i < getParams.Filters.Count; i++) {
                    tlCondList.ConditionList[i] = new TLJoinerCondition {
                        Braket = (TLBraketType)getParams.Filters[i].Braket,
                        CoalesceValue = getParams.Filters[i].CoalesceValue,
                        column = getParams.Filters[i].column,
                        Comment = getParams.Filters[i].Comment,
                        condType = (TLCondType)getParams.Filters[i].condType,
                        Core = getParams.Filters[i].Core,
                        LinkType = (TLLinkType)getParams.Filters[i].LinkType,
                        SQLCondition = (TLCondition)getParams.Filters[i].SQLCondition,
                        SQLParameters = ConvertList(getParams.Filters[i].SQLParameters)
                    };
                }
            }

            // A kernel filter is always sent once any condition or sort is present.
            if (tlCondList.KernelFilter == null)
                tlCondList.KernelFilter = new TLKernelDataFilter();

            if (getParams.KernelFilter.DateFilters.Count > 0) {
                tlCondList.KernelFilter.DateFilters = new TLKernelDateFilter[getParams.KernelFilter.DateFilters.Count];
                for(int j=0; j < getParams.KernelFilter.DateFilters.Count; j++){
                    tlCondList.KernelFilter.DateFilters[j] = new TLKernelDateFilter {
                        DateEnd = getParams.KernelFilter.DateFilters[j].DateEnd,
                        DateField = (TLContainerDateType)getParams.KernelFilter.DateFilters[j].DateField,
                        DateStart = getParams.KernelFilter.DateFilters[j].DateStart
                    };
                }
            }

            if (getParams.KernelFilter.UserFilters.Count > 0) {
                tlCondList.KernelFilter.UserFilters = new TLKernelUserFilter[getParams.KernelFilter.UserFilters.Count];
                for (int j = 0; j < getParams.KernelFilter.UserFilters.Count; j++) {
                    tlCondList.KernelFilter.UserFilters[j] = new TLKernelUserFilter {
                        UserID = getParams.KernelFilter.UserFilters[j].UserID,
                        UserType = (TLContainerUserType)getParams.KernelFilter.UserFilters[j].UserType
                    };
                }
            }

            tlCondList.KernelFilter.FirstCount = getParams.KernelFilter.FirstCount;
            tlCondList.KernelFilter.Status = (TLContainerStatus)getParams.KernelFilter.Status;
            
            tlCondList.KernelFilter.SensitiveColumns = getParams.KernelFilter.SensitiveColumns;
            return tlCondList;
        }

        /// <summary>
        /// Copies strings into the service's string-array type and keeps their order.
        /// </summary>
        private static ArrayOfString ConvertList(IEnumerable<string> list) {
            var stringArray = new ArrayOfString();
            foreach(var str in list)
                stringArray.Add(str);
            return stringArray;
        }
        #endregion
    }
}
