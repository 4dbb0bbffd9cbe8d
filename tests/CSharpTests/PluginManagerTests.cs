using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Web;
using DotNetFacade;
using PluginWebService.PluginService;
using Xunit;
using TLCondition = TLPluginUtils.Enumerations.TLCondition;
using TLConditionSort = TLPluginUtils.TLConditionSort;
using TLJoinerCondition = TLPluginUtils.TLJoinerCondition;
using TLLinkType = TLPluginUtils.Enumerations.TLLinkType;

namespace CSharpTests
{
    /// <summary>
    /// The facade's jobs, each run inside an ASP.NET request of a plugin page against the plugin
    /// service stand-in (stubs/PluginService/PluginService.config: Ann in Sales and Support, Bob in
    /// Sales, Cy in Support; plugin Tasks with tables Items and Notes).
    /// </summary>
    [Collection("site")]
    public class PluginManagerTests
    {
        private readonly Site site;

        public PluginManagerTests(Site site)
        {
            this.site = site;
        }

        private static long AddItem(PluginManager pm, string title, decimal cost)
        {
            var row = pm.GetTableSchema("Items").NewRow();
            row["Title"] = title;
            row["Cost"] = cost;
            row["Done"] = false;
            var save = new SaveParams { TableName = "Items" };
            save.AddRecord(row, "Item_ID", SaveType.Insert, 0, title);
            return pm.SaveRecords(save).RecordIds[0];
        }

        private static DataTable ItemById(PluginManager pm, object id)
        {
            return pm.GetRecordById(new GetParams { TableName = "Items", KeyField = "Item_ID", RecordId = (long)id });
        }

        private static string[] Titles(DataTable t)
        {
            return t.Rows.Cast<DataRow>().Select(r => (string)r["Title"]).ToArray();
        }

        [Fact]
        public void CurrentUserName()
        {
            Assert.Equal("Ann Lee", site.Run("ann-sales", pm => pm.CurrentUserName));
        }

        [Fact]
        public void CurrentUserAndSpace()
        {
            Assert.Equal(new[] { 3L, 2L }, site.Run("cy-support", pm => new[] { pm.CurrentUserId, pm.CurrentSpaceId }));
        }

        [Fact]
        public void CompanyName()
        {
            Assert.Equal("Northwind Traders", site.Run("ann-sales", pm => pm.CompanyName));
        }

        [Fact]
        public void GroupIds()
        {
            Assert.Equal(new List<long> { 10 }, site.Run("ann-sales", pm => pm.GroupIds));
        }

        [Fact]
        public void PluginNameAndVersion()
        {
            Assert.Equal("Tasks 3", site.Run("ann-sales", pm => pm.PluginName + " " + pm.PluginVersion));
        }

        [Fact]
        public void SubDomain()
        {
            Assert.Equal("northwind", site.Run("ann-sales", pm => pm.SubDomain));
        }

        [Fact]
        public void OnlineSpaceUsers()
        {
            // Bob is online but not in Support; Cy is in Support but offline.
            Assert.Equal(new List<long> { 1 }, site.Run("ann-support", pm => pm.OnlineSpaceUsers));
        }

        [Fact]
        public void UserUploadPath()
        {
            Assert.Equal("/var/uploads/northwind/2", site.Run("cy-support", pm => pm.UserUploadPath));
        }

        [Fact]
        public void UserPicture()
        {
            var png = (byte[])site.Run("bob-sales", pm => pm.GetUserPicture(1));
            Assert.Equal("PNG", System.Text.Encoding.ASCII.GetString(png, 1, 3));
        }

        [Fact]
        public void SpaceName()
        {
            Assert.Equal("Support", site.Run("ann-sales", pm => pm.GetSpaceName(2)));
        }

        [Fact]
        public void SpaceUsers()
        {
            var users = (THUserData[])site.Run("cy-support", pm => pm.GetSpaceUsers("User_ID"));
            Assert.Equal(new[] { "Ann Lee", "Cy Moss" }, users.Select(u => u.Name));
        }

        [Fact]
        public void PrivilegeIds()
        {
            Assert.Equal(new List<long> { 501, 502 }, site.Run("bob-sales", pm => pm.GetPrivilegeIds(1)));
        }

        [Fact]
        public void PermissionIdOfThePluginsPermission()
        {
            Assert.Equal(501L, site.Run("ann-sales", pm => pm.GetPermissionID("Approve")));
        }

        [Fact]
        public void PluginPrivilegeGoesByGroup()
        {
            Assert.Equal(true, site.Run("ann-sales", pm => pm.HasPluginPrivilege("Approve")));
            Assert.Equal(false, site.Run("bob-sales", pm => pm.HasPluginPrivilege("Approve")));
        }

        [Fact]
        public void TableSchema()
        {
            var t = (DataTable)site.Run("ann-sales", pm => pm.GetTableSchema("Items"));
            Assert.Equal(new[] { "Item_ID", "Title", "Cost", "Done" }, t.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
            Assert.Equal(typeof(decimal), t.Columns["Cost"].DataType);
        }

        [Fact]
        public void TableSchemaOfAnUnknownTableThrows()
        {
            var e = Assert.Throws<RemoteException>(() => site.Run("ann-sales", pm => pm.GetTableSchema("Nope")));
            Assert.Equal(typeof(PlatformArgumentException).FullName, e.Type);
        }

        [Fact]
        public void SaveRecordsInsertsAndGetRecordByIdReadsBack()
        {
            var t = (DataTable)site.Run("ann-sales", pm => ItemById(pm, AddItem(pm, "Insert me", 2)));
            Assert.Equal(new[] { "Insert me" }, Titles(t));
        }

        [Fact]
        public void SaveRecordsUpdatesTheColumnsGiven()
        {
            var t = (DataTable)site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "Before", 5);
                var change = new DataTable();
                change.Columns.Add("Title");
                var row = change.Rows.Add("After");
                var save = new SaveParams { TableName = "Items" };
                save.AddRecord(row, "Item_ID", SaveType.Update, id);
                pm.SaveRecords(save);
                var get = new GetParams { TableName = "Items", KeyField = "Item_ID", RecordId = id };
                get.KernelFilter.SensitiveColumns = true;
                return pm.GetRecords(get);
            });
            Assert.Equal("After", t.Rows[0]["Title"]);
            Assert.Equal(5m, t.Rows[0]["Cost"]);
        }

        [Fact]
        public void SaveRecordsRecyclesOnDeleteAndSavesTheEntriesAfter()
        {
            var res = (object[])site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "Recycled by save", 1);
                var save = new SaveParams { TableName = "Items" };
                save.AddRecord(null, "Item_ID", SaveType.Delete, id);
                var row = pm.GetTableSchema("Items").NewRow();
                row["Title"] = "After the delete";
                save.AddRecord(row, "Item_ID", SaveType.Insert, 0);
                var result = pm.SaveRecords(save);
                return new object[] { result.RecordIds.Count, ItemById(pm, id).Rows.Count, pm.GetRecords("Items").Select("Title = 'After the delete'").Length };
            });
            Assert.Equal(new object[] { 1, 0, 1 }, res);
        }

        [Fact]
        public void SaveRecordsFailsWhereTheUserMayNotEdit()
        {
            object id = site.Run("ann-sales", pm => AddItem(pm, "Ann's", 1));
            var status = site.Run("bob-sales", id, (pm, arg) =>
            {
                var change = new DataTable();
                change.Columns.Add("Title");
                var save = new SaveParams { TableName = "Items" };
                save.AddRecord(change.Rows.Add("Bob's"), "Item_ID", SaveType.Update, (long)arg);
                return pm.SaveRecords(save).Status;
            });
            Assert.Equal(SaveStatus.Failure, status);
        }

        [Fact]
        public void SaveTableAddsRows()
        {
            var t = (DataTable)site.Run("bob-sales", pm =>
            {
                var row = pm.GetTableSchema("Items").NewRow();
                row["Title"] = "Saved by table";
                var save = new SaveTableParams { TableName = "Items" };
                save.AddRecord(null, "Item_ID", SaveType.Delete, AddItem(pm, "Recycled by table", 1));
                save.AddRecord(row, "Item_ID", SaveType.Insert, 0);
                pm.SaveTable(save);
                var get = new GetParams { TableName = "Items" };
                get.AddFilter("Title", null, TLCondition.CondEQ, new List<string> { "Saved by table" }, TLLinkType.ltAnd);
                return pm.GetRecords(get);
            });
            Assert.Equal(new[] { "Saved by table" }, Titles(t));
        }

        [Fact]
        public void GetRecordsFiltersAndSorts()
        {
            var t = (DataTable)site.Run("ann-sales", pm =>
            {
                AddItem(pm, "Sorted b", 1);
                AddItem(pm, "Sorted c", 1);
                AddItem(pm, "Sorted a", 1);
                var get = new GetParams { TableName = "Items", Sort = new TLConditionSort("Title", true) };
                get.AddFilter("Title", null, TLCondition.CondLike, new List<string> { "Sorted %" }, TLLinkType.ltAnd);
                return pm.GetRecords(get);
            });
            Assert.Equal(new[] { "Sorted c", "Sorted b", "Sorted a" }, Titles(t));
        }

        [Fact]
        public void SensitiveColumnsComeOnlyWhenAskedFor()
        {
            var costs = (object[])site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "Secret cost", 9);
                var get = new GetParams { TableName = "Items", KeyField = "Item_ID", RecordId = id };
                get.Filters.Add(new TLJoinerCondition { column = "Cost", CoalesceValue = "0", SQLCondition = TLCondition.CondMore, SQLParameters = new List<string> { "6" } });
                object hidden = pm.GetRecords(get).Rows[0]["Cost"];
                get.KernelFilter.SensitiveColumns = true;
                return new[] { hidden, pm.GetRecords(get).Rows[0]["Cost"] };
            });
            Assert.Equal(new object[] { System.DBNull.Value, 9m }, costs);
        }

        [Fact]
        public void KernelFilterNarrowsByTheContainersOwner()
        {
            var counts = site.Run("ann-sales", pm =>
            {
                var row = pm.GetTableSchema("Items").NewRow();
                row["Title"] = "Assigned to Bob";
                var save = new SaveParams { TableName = "Items", ContainerData = new ContainerData { OwnerID = 2, VisibilityType = TLContainerVisibility.cvProtected } };
                save.AddRecord(row, "Item_ID", SaveType.Insert, 0, "Assigned to Bob");
                long id = pm.SaveRecords(save).RecordIds[0];
                return new[] { 2L, 1L }.Select(owner =>
                {
                    var get = new GetParams { TableName = "Items", KeyField = "Item_ID", RecordId = id };
                    get.KernelFilter.AddUserFilter(owner);
                    return pm.GetRecords(get).Rows.Count;
                }).ToArray();
            });
            Assert.Equal(new[] { 1, 0 }, counts);
        }

        [Fact]
        public void GetRecordsOfATableShowsOnlyWhatTheUserMaySee()
        {
            site.Run("ann-sales", pm => AddItem(pm, "Sales only", 1));
            Assert.Contains("Sales only", Titles((DataTable)site.Run("bob-sales", pm => pm.GetRecords("Items"))));
            Assert.DoesNotContain("Sales only", Titles((DataTable)site.Run("cy-support", pm => pm.GetRecords("Items"))));
        }

        [Fact]
        public void GetRecordsExTakesTheVisibilityScope()
        {
            object id = site.Run("ann-sales", pm => AddItem(pm, "In Sales", 1));
            var counts = site.Run("ann-support", id, (pm, arg) => new[] { WSVisibilityType.wsvPrivate, WSVisibilityType.wsvSpace }
                .Select(v => pm.GetRecordsEx(new GetParamsEX { TableName = "Items", KeyField = "Item_ID", RecordId = (long)arg, VisibiltyType = v }).Rows.Count).ToArray());
            Assert.Equal(new[] { 0, 1 }, counts);
        }

        [Fact]
        public void GetRecordByIdWithoutAnIdFindsNothing()
        {
            Assert.Equal(0, site.Run("ann-sales", pm => ItemById(pm, 0L).Rows.Count));
        }

        [Fact]
        public void DeleteRecordRemovesTheRowOfItsOwnerOnly()
        {
            object id = site.Run("ann-sales", pm => AddItem(pm, "To delete", 1));
            Assert.Equal(false, site.Run("bob-sales", id, (pm, arg) => pm.DeleteRecord("Items", "Item_ID", (long)arg)));
            Assert.Equal(new object[] { true, 0 }, site.Run("ann-sales", id, (pm, arg) =>
                new object[] { pm.DeleteRecord("Items", "Item_ID", (long)arg), ItemById(pm, arg).Rows.Count }));
        }

        [Fact]
        public void DeleteRecordWithoutKeyFieldThrows()
        {
            var e = Assert.Throws<RemoteException>(() => site.Run("ann-sales", pm => pm.DeleteRecord("Items", "", 1)));
            Assert.Equal(typeof(PlatformArgumentException).FullName, e.Type);
        }

        [Fact]
        public void RecycleRecordHidesTheRow()
        {
            Assert.Equal(new object[] { true, 0 }, site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "To recycle", 1);
                return new object[] { pm.RecycleRecord("Items", "Item_ID", id), ItemById(pm, id).Rows.Count };
            }));
        }

        [Fact]
        public void ExternalItemUrl()
        {
            var res = (string[])site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "Linked", 1);
                return new[] { id.ToString(), pm.ExternalItemUrl(new GetRecordParams { TableName = "Items", KeyField = "Item_ID", RecordId = id }) };
            });
            Assert.Equal("http://127.0.0.1:8731/item?table=Items&id=" + res[0], res[1]);
        }

        [Fact]
        public void PrivateRecordVisibilityHidesTheRowFromOthers()
        {
            object id = site.Run("ann-sales", pm =>
            {
                long item = AddItem(pm, "Private", 1);
                pm.SetRecordVisibility(new SetRecordPermissionParams { TableName = "Items", KeyField = "Item_ID", RecordId = item, VisibiltyType = WSVisibilityType.wsvPrivate });
                return item;
            });
            Assert.Equal(WSVisibilityType.wsvPrivate, site.Run("ann-sales", id, (pm, arg) =>
                pm.GetRecordVisibility(new GetRecordParams { TableName = "Items", KeyField = "Item_ID", RecordId = (long)arg })));
            Assert.Equal(0, site.Run("bob-sales", id, (pm, arg) => ItemById(pm, arg).Rows.Count));
        }

        [Fact]
        public void RecordPermissionGrantsItsPrivilege()
        {
            object id = site.Run("ann-sales", pm => AddItem(pm, "Shared edit", 1));
            Assert.Equal(false, site.Run("bob-sales", id, (pm, arg) => pm.HasPluginItemPrivilege((long)arg, "Items", "CanEditContainer")));
            Assert.Equal(WSVisibilityType.wsvSpace, site.Run("ann-sales", id, (pm, arg) =>
            {
                var item = new WSGetItemRequestPermission { Key = pm.ApiKey, TableName = "Items", FieldName = "Item_ID", RecordID = (long)arg, permissionName = "CanEditContainer" };
                pm.SetRecordPermission(item, WSVisibilityType.wsvSpace);
                return pm.GetItemPermissionType(item);
            }));
            Assert.Equal(true, site.Run("bob-sales", id, (pm, arg) => pm.HasContainerPrivilege((long)arg, "Items", ContainerPrivilege.CanEditContainer)));
        }

        private static QueryData NotesOf(string title)
        {
            var query = new QueryData { PrimaryTable = new TableDef("Items"), PrimaryFieldSort = "Item_ID" };
            query.PrimaryTable.Columns.Add(new TableColumn("Title"));
            query.PrimaryTable.Conditions.Add(new TLJoinerCondition { column = "Title", SQLCondition = TLCondition.CondEQ, SQLParameters = new List<string> { title } });
            var notes = new TableJoin { Table = new TableDef("Notes"), ForeignKey = "FK_Notes_Items" };
            notes.Table.Columns.Add(new TableColumn("Text", "Note"));
            query.JoinedTables.Add(notes);
            return query;
        }

        private static long AddNote(PluginManager pm, long item, string text)
        {
            var row = pm.GetTableSchema("Notes").NewRow();
            row["Note_Item_ID"] = item;
            row["Text"] = text;
            var save = new SaveTableParams { TableName = "Notes" };
            save.AddRecord(row, "Note_ID", SaveType.Insert, 0);
            pm.SaveTable(save);
            return item;
        }

        [Fact]
        public void ExecuteQueryJoinsTheTablesOfTheContainer()
        {
            var t = (DataTable)site.Run("ann-sales", pm =>
            {
                long id = AddItem(pm, "Queried", 1);
                AddNote(pm, id, "first note");
                AddNote(pm, id, "second note");
                return pm.ExecuteQuery(NotesOf("Queried"));
            });
            Assert.Equal(new[] { "first note", "second note" }, t.Rows.Cast<DataRow>().Select(r => (string)r["Note"]).OrderBy(n => n));
            Assert.All(t.Rows.Cast<DataRow>(), r => Assert.Equal("Ann Lee", r["owner_name"]));
        }

        [Fact]
        public void ExecuteQueryExTakesTheVisibilityScope()
        {
            site.Run("ann-sales", pm => AddNote(pm, AddItem(pm, "Queried in Sales", 1), "note"));
            var counts = site.Run("ann-support", pm => new[] { WSVisibilityType.wsvPrivate, WSVisibilityType.wsvSpace }.Select(v =>
            {
                var query = NotesOf("Queried in Sales");
                query.VisibiltyType = v;
                return pm.ExecuteQueryEx(query).Rows.Count;
            }).ToArray());
            Assert.Equal(new[] { 0, 1 }, counts);
        }

        [Fact]
        public void SendMailToUsers()
        {
            site.Run("ann-sales", pm =>
            {
                pm.SendMail(new WSMailData { Key = pm.ApiKey, MailType = WSMailType.wsmInnerMail, MailHeader = "Hello", MailBody = "Hi Bob", UserList = new ArrayOfLong { 2 } });
                return null;
            });
            Assert.Equal("wsmInnerMail from Ann Lee to Bob Ray: Hello\nHi Bob", site.Service.Outbox.Last());
            var e = Assert.Throws<RemoteException>(() => site.Run("ann-sales", pm =>
            {
                pm.SendMail(new WSMailData { Key = pm.ApiKey, MailHeader = "Hello", UserList = new ArrayOfLong { 99 } });
                return null;
            }));
            Assert.Contains("FaultException", e.Type);
        }

        [Fact]
        public void RaiseContainerError()
        {
            site.Run("ann-sales", pm =>
            {
                pm.RaiseContainerError("Title is required");
                return null;
            });
            Assert.Equal("container error for Ann Lee: Title is required", site.Service.Outbox.Last());
        }

        [Fact]
        public void ContainerOperationComesFromTheRequest()
        {
            Assert.Equal(ContainerOperation.Save, site.Run("ann-sales", pm => ContainerHelper.GetOperation(HttpContext.Current.Request), "&__c_action=SAVE"));
            Assert.Equal(ContainerOperation.None, site.Run("ann-sales", pm => ContainerHelper.GetOperation(HttpContext.Current.Request), "&__c_action=delete"));
        }
    }
}
