// Stand-in for the platform's plugin service: the plugin's table definitions (GetTableDef) and
// queries over joined tables (QueryPluginData, QueryPluginDataEx). A query arrives as the
// business layer's TLTableJoinerList (005) and a TLTableConditionList (006), both as XML. The
// first joiner is the FROM table; each further one joins by its foreign keys and its join
// conditions; each joiner's other conditions form one bracketed group of the WHERE clause; the
// kernel filter narrows the containers; rows keep their visibility and the query's space scope.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.ServiceModel;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using AldeRix.TLFrameworkBL;
using AldeRix.TLUpgradeManager;
using PluginWebService.PluginService;
using TLCondition = TLPluginUtils.Enumerations.TLCondition;
using TLCondType = TLPluginUtils.Enumerations.TLCondType;
using TLRelations = TLPluginUtils.Enumerations.TLRelations;

namespace PluginServiceStub
{
    public partial class PluginManagerService
    {
        private static readonly string[] KernelTables =
            { "tblObjects", "tblAttachments", "tblContainers", "tblContainerDates", "tblPriority", "tblUsers", "tblWorkshopUsers" };

        public GetTableDefResponse GetTableDef(GetTableDefRequest request)
        {
            m_store.Page(request.Body.plGuid);
            var defs = new TLTableDefArray();
            foreach (var t in m_settings.Tables)
            {
                var td = new TLTableDef(t.Name);
                foreach (var c in t.Columns) td.AddColumn(c.Name, DataType(c, t));
                td.AddPrimaryKey("PK_" + t.Name, t.Key);
                foreach (var fk in t.ForeignKeys) td.AddForeignKey(fk.Name, fk.Column, fk.Table, fk.RefColumn);
                defs.Add(td);
            }
            var ms = new MemoryStream();
            using (var w = new XmlTextWriter(ms, Encoding.UTF8)) new XmlSerializer(typeof(TLTableDefArray)).Serialize(w, defs);
            return new GetTableDefResponse(new GetTableDefResponseBody(ms.ToArray()));
        }

        private static TLColumnDataType DataType(ColumnInfo c, TableInfo t)
        {
            if (c.Name == t.Key) return new TLColumnDataType(TLDataType.Identity, -1, -1, false);
            if (c.Type == typeof(string)) return new TLColumnDataType(TLDataType.VarChar, 4000, -1, true);
            if (c.Type == typeof(decimal)) return new TLColumnDataType(TLDataType.Decimal, 18, 4, true);
            if (c.Type == typeof(bool)) return new TLColumnDataType(TLDataType.Bit, -1, -1, true);
            if (c.Type == typeof(DateTime)) return new TLColumnDataType(TLDataType.DateTime, -1, -1, true);
            return new TLColumnDataType(TLDataType.BigInt, -1, -1, true);
        }

        public QueryPluginDataResponse QueryPluginData(QueryPluginDataRequest request)
        {
            var b = request.Body;
            return new QueryPluginDataResponse(new QueryPluginDataResponseBody(Query(b.plGuid, b.QueryData, b.ContainerFilterData, Store.Private)));
        }

        public QueryPluginDataExResponse QueryPluginDataEx(QueryPluginDataExRequest request)
        {
            var d = request.Body.dataRequest;
            return new QueryPluginDataExResponse(new QueryPluginDataExResponseBody(Query(d.Key, d.QueryData, d.DataFilter, (int)d.CntVisibilityType)));
        }

        private static T FromXml<T>(byte[] xml)
        {
            using (var r = new XmlTextReader(new MemoryStream(xml)) { XmlResolver = null, DtdProcessing = DtdProcessing.Ignore })
                return (T)new XmlSerializer(typeof(T)).Deserialize(r);
        }

        private class Source
        {
            public TLTableJoiner Joiner;
            public string Alias;
            public TableInfo Plugin;   // null for a kernel table
        }

        private string Query(string key, byte[] queryData, byte[] filterData, int scope)
        {
            var page = m_store.Page(key);
            var list = FromXml<TLTableJoinerList>(queryData);
            var filter = filterData == null || filterData.Length == 0 ? null : FromXml<TLPluginUtils.TLTableConditionList>(filterData);
            var kf = filter == null || filter.KernelFilter == null ? new KernelFilter() : Kernel(filter.KernelFilter);
            if (list.Items.Count == 0) throw new FaultException("The query names no table");

            // Aliases: a joiner without one is named by its table and position, and the foreign keys
            // that name no alias take the first joiner of their table.
            var sources = new List<Source>();
            for (int i = 0; i < list.Items.Count; i++)
            {
                var j = list.Items[i];
                var s = new Source { Joiner = j, Alias = Store.Q(string.IsNullOrWhiteSpace(j.tablealias) ? j.tabledef.Name + i : j.tablealias) };
                if (!string.IsNullOrEmpty(j.pluginName))
                {
                    if (!string.Equals(j.pluginName, m_settings.Plugin, StringComparison.OrdinalIgnoreCase))
                        throw new FaultException(string.Format("Plugin {0} is not installed", j.pluginName));
                    s.Plugin = m_store.Table(j.tabledef.Name);
                }
                else if (!KernelTables.Contains(j.tabledef.Name, StringComparer.OrdinalIgnoreCase))
                    throw new FaultException(string.Format("Table '{0}' is not allowed to select from", j.tabledef.Name));
                sources.Add(s);
            }
            Func<string, string, string> aliasOf = (alias, table) =>
            {
                if (!string.IsNullOrEmpty(alias)) return Store.Q(alias);
                var s = sources.FirstOrDefault(x => string.Equals(x.Joiner.tabledef.Name, table, StringComparison.OrdinalIgnoreCase));
                if (s == null) throw new FaultException(string.Format("Table {0} is not in the query", table));
                return s.Alias;
            };
            var main = sources.LastOrDefault(s => s.Plugin != null && string.Equals(s.Joiner.tabledef.Name, list.MainPluginTable, StringComparison.OrdinalIgnoreCase));

            var cmd = m_store.Command("");
            var columns = new List<Tuple<string, Type>>();
            var select = new List<string>();
            foreach (var s in sources)
                foreach (var item in s.Joiner.ItemList)
                {
                    string name = string.IsNullOrEmpty(item.ItemAlias) ? item.field : item.ItemAlias;
                    var col = s.Plugin == null ? null : Store.Column(s.Plugin, item.field);
                    bool hidden = col != null && col.Sensitive && !kf.SensitiveColumns;
                    select.Add((hidden ? "NULL" : s.Alias + "." + Store.Q(item.field)) + " AS " + Store.Q(name));
                    columns.Add(Tuple.Create(name, col == null ? null : col.Type));
                }
            if (select.Count == 0) throw new FaultException("The query selects no column");

            var sql = new StringBuilder("SELECT " + (list.Distinct ? "DISTINCT " : "") + string.Join(", ", select));
            var where = new List<string>();
            for (int i = 0; i < sources.Count; i++)
            {
                var s = sources[i];
                Func<string, Tuple<string, Type>> resolve = name => Tuple.Create(s.Alias + "." + Store.Q(name),
                    s.Plugin == null ? null : Store.Column(s.Plugin, name).Type);
                var source = Store.Q(s.Plugin == null ? s.Joiner.tabledef.Name : s.Plugin.Name) + " " + s.Alias;
                var visible = s.Plugin == null ? null : m_store.RowFilter(cmd, page, s.Plugin, s.Alias, scope);
                if (i == 0)
                {
                    sql.Append(" FROM " + source);
                    if (visible != null) where.Add(visible);
                }
                else
                {
                    var on = new List<string>();
                    foreach (var fk in s.Joiner.foreignKeyList ?? new List<TLTableDefJoinerFK>())
                        on.Add(aliasOf(fk.TableAlias, fk.FKey.TableName) + "." + Store.Q(fk.FKey.ColumnName) + " = " +
                               aliasOf(fk.DepTableAlias, fk.FKey.DepTableName) + "." + Store.Q(fk.FKey.DepColumnName));
                    foreach (var c in s.Joiner.tableConditionList.Where(c => c.condType == TLCondType.ctJoin))
                    {
                        // A container's attachment with no object id given is the main plugin table's row.
                        if (string.Equals(c.column, "Attachment_Object_ID", StringComparison.OrdinalIgnoreCase) && (c.SQLParameters == null || c.SQLParameters.Count == 0))
                        {
                            if (main == null) throw new FaultException("Main plugin table not found. Check query expression.");
                            on.Add(s.Alias + "." + Store.Q(c.column) + " = " + main.Alias + "." + Store.Q(list.MainPluginField));
                            continue;
                        }
                        var cond = ToCond(c);
                        cond.LinkType = 0;
                        cond.Braket = 0;
                        on.Add(m_store.Conditions(cmd, new[] { cond }, resolve));
                    }
                    if (on.Count == 0) throw new FaultException(string.Format("Foreign key for table '{0}' not assigned", s.Joiner.tabledef.Name));
                    if (visible != null) on.Add(visible);
                    var rel = s.Joiner.relation;
                    sql.Append(rel == TLRelations.LeftOuterJoin ? " LEFT OUTER JOIN " : rel == TLRelations.RightOuterJoin ? " RIGHT OUTER JOIN " : " INNER JOIN ");
                    sql.Append(source + " ON " + string.Join(" AND ", on));
                }
                // WHERE conditions count when they carry a value or test for null.
                var conds = s.Joiner.tableConditionList
                    .Where(c => c.condType == TLCondType.ctWhere && ((c.SQLParameters != null && c.SQLParameters.Count > 0) || c.SQLCondition == TLCondition.CondISNULL))
                    .Select(ToCond).ToList();
                if (conds.Count > 0) where.Add("(" + m_store.Conditions(cmd, conds, resolve) + ")");
                if (s.Plugin == null && string.IsNullOrEmpty(s.Joiner.pluginName))
                {
                    if (string.Equals(s.Joiner.tabledef.Name, "tblContainers", StringComparison.OrdinalIgnoreCase))
                        where.Add("1 = 1" + m_store.KernelConditions(cmd, new KernelFilter { Status = kf.Status, Users = kf.Users }, s.Alias, null));
                    if (string.Equals(s.Joiner.tabledef.Name, "tblContainerDates", StringComparison.OrdinalIgnoreCase))
                        where.Add("1 = 1" + m_store.KernelConditions(cmd, new KernelFilter { Dates = kf.Dates }, null, s.Alias));
                }
            }
            if (where.Count > 0) sql.Append(" WHERE " + string.Join(" AND ", where));
            var sort = sources.SelectMany(s => s.Joiner.ConditionSort.Select(c => s.Alias + "." + Store.Q(c.Column) + (c.Descent ? " DESC" : ""))).ToList();
            if (sort.Count > 0) sql.Append(" ORDER BY " + string.Join(", ", sort));
            int first = kf.FirstCount > 0 ? kf.FirstCount : list.FirstCount;
            if (first > 0) sql.Append(" LIMIT " + first);
            cmd.CommandText = sql.ToString();

            var ds = new DataSet("PluginData");
            var dt = ds.Tables.Add("Query");
            try
            {
                using (var r = cmd.ExecuteReader())
                {
                    for (int i = 0; i < columns.Count; i++)
                        dt.Columns.Add(columns[i].Item1, columns[i].Item2 ?? r.GetFieldType(i));
                    while (r.Read())
                    {
                        var row = dt.NewRow();
                        for (int i = 0; i < columns.Count; i++) row[i] = Store.ToValue(r.GetValue(i), dt.Columns[i].DataType);
                        dt.Rows.Add(row);
                    }
                }
            }
            catch (Mono.Data.Sqlite.SqliteException e)
            {
                throw new FaultException("The query can't run: " + e.Message);
            }
            ds.AcceptChanges();
            return Store.Xml(ds);
        }

        private static Cond ToCond(TLPluginUtils.TLJoinerCondition c)
        {
            return new Cond
            {
                Column = c.column, Condition = (int)c.SQLCondition, Params = c.SQLParameters, CondType = (int)c.condType,
                LinkType = (int)c.LinkType, Braket = (int)c.Braket, Coalesce = string.IsNullOrWhiteSpace(c.CoalesceValue) ? null : c.CoalesceValue
            };
        }

        private static KernelFilter Kernel(TLPluginUtils.TLKernelDataFilter k)
        {
            var kf = new KernelFilter { FirstCount = k.FirstCount, Status = (int)k.Status, SensitiveColumns = k.SensitiveColumns };
            kf.Dates.AddRange(k.DateFilters.Select(x => Tuple.Create((int)x.DateField, x.DateStart, x.DateEnd)));
            kf.Users.AddRange(k.UserFilters.Select(x => Tuple.Create((int)x.UserType, x.UserID)));
            return kf;
        }
    }
}
