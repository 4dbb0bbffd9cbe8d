// Stand-in for the platform's plugin service: its store. An in-memory SQLite database holds the
// plugin's tables (from the settings file), the kernel tables a container query joins (objects,
// attachments, containers, container dates, priorities, users, space members) and, per row, its
// space, owner, visibility, recycle flag and per-privilege visibility.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.ServiceModel;
using System.Text;
using Mono.Data.Sqlite;

namespace PluginServiceStub
{
    /// <summary>A condition as the service receives it, from either the proxy's or 006's types.</summary>
    public class Cond
    {
        public string Column;
        public int Condition;      // TLCondition: CondLess, CondEQ, CondMore, CondBetween, CondOut (not in the list), CondLessEQ, CondMoreEQ, CondNotEQ, CondLike, CondIn, CondISNULL
        public List<string> Params;
        public int CondType;       // TLCondType: ctWhere, ctJoin
        public int LinkType;       // TLLinkType: ltAnd, ltOR
        public int Braket;         // TLBraketType: btNone, btStart, btEnd, btDoubleStart, btDoubleEnd
        public string Coalesce;
    }

    /// <summary>The kernel filter as the service receives it.</summary>
    public class KernelFilter
    {
        public int FirstCount;
        public int Status;
        public bool SensitiveColumns;
        public List<Tuple<int, DateTime, DateTime>> Dates = new List<Tuple<int, DateTime, DateTime>>();   // TLContainerDateType, start, end
        public List<Tuple<int, long>> Users = new List<Tuple<int, long>>();                               // TLContainerUserType, user id
    }

    public class Store
    {
        public const int Private = 0, Space = 1, Public = 2;   // WSVisibilityType values
        public readonly Settings Settings;
        private readonly SqliteConnection m_db;
        private int m_par;

        public Store(Settings settings)
        {
            Settings = settings;
            m_db = new SqliteConnection("Data Source=:memory:");
            m_db.Open();
            Exec("CREATE TABLE tlRows (TableName TEXT, Row_ID INTEGER, Workshop_ID INTEGER, Owner_User_ID INTEGER, Visibility INTEGER, Recycled INTEGER)");
            Exec("CREATE TABLE tlRowPermissions (TableName TEXT, Row_ID INTEGER, Permission TEXT, Visibility INTEGER)");
            Exec("CREATE TABLE tblObjects (Object_ID INTEGER, Object_Name TEXT)");
            Exec("CREATE TABLE tblAttachments (Attachment_ID INTEGER, Attachment_Object_Type_ID INTEGER, Attachment_Object_ID INTEGER, Attachment_Container_ID INTEGER, Attachment_Type_Flag BOOLEAN, Attachment_Object_Table TEXT, Parent_Attachment_ID INTEGER)");
            Exec("CREATE TABLE tblContainers (Container_ID INTEGER, Container_Name TEXT, User_ID INTEGER, Workshop_ID INTEGER, Status INTEGER, Owner_User_ID INTEGER, Last_Owner_User_ID INTEGER, Stage_Owner_User_ID INTEGER, Container_tender TEXT, ContainerDate_ID INTEGER, Priority_ID INTEGER, Comments TEXT)");
            Exec("CREATE TABLE tblContainerDates (ContainerDate_ID INTEGER, StartDate DATETIME, DueDate DATETIME, EndDate DATETIME, ViewedDate DATETIME, AssignedDate DATETIME, CreatedDate DATETIME, FirmTargetDate BOOLEAN, Recurring INTEGER)");
            Exec("CREATE TABLE tblPriority (Priority_ID INTEGER, Priority_Name TEXT)");
            Exec("CREATE TABLE tblUsers (User_ID INTEGER, Username TEXT, User_FirstName TEXT, User_LastName TEXT, User_FullName TEXT, User_Email TEXT)");
            Exec("CREATE TABLE tblWorkshopUsers (Workshop_ID INTEGER, User_ID INTEGER)");
            Exec("INSERT INTO tblObjects VALUES (1, ?)", settings.Plugin);
            foreach (var u in settings.Users.Values)
            {
                Exec("INSERT INTO tblUsers VALUES (?, ?, ?, ?, ?, ?)", u.Id, u.Name, u.FirstName, u.LastName, u.Name, u.Email);
                foreach (var w in u.Spaces) Exec("INSERT INTO tblWorkshopUsers VALUES (?, ?)", w, u.Id);
            }
            foreach (var t in settings.Tables)
                Exec("CREATE TABLE " + Q(t.Name) + " (" + string.Join(", ", t.Columns.Select(c => Q(c.Name) + " " + SqlType(c.Type))) + ")");
        }

        // ---------------------------------------------------------------- pages and tables

        public PageInfo Page(string key)
        {
            PageInfo p;
            if (key == null || !Settings.Pages.TryGetValue(key, out p)) throw new FaultException("Unknown plugin page key");
            return p;
        }

        public TableInfo Table(string name)
        {
            var t = Settings.FindTable(name);
            if (t == null) throw new FaultException(string.Format("Table {0} does not exist", name));
            return t;
        }

        public static ColumnInfo Column(TableInfo t, string name)
        {
            var c = t.FindColumn(name);
            if (c == null) throw new FaultException(string.Format("Column {0} does not exist in table {1}", name, t.Name));
            return c;
        }

        public string ObjectTable(TableInfo t)
        {
            return ("X_" + Settings.Plugin + "_" + t.Name).ToUpperInvariant();
        }

        public List<long> MySpaces(PageInfo page)
        {
            return Settings.Users[page.UserId].Spaces;
        }

        public static DataSet SchemaDataSet(TableInfo t)
        {
            var ds = new DataSet("PluginData");
            var dt = ds.Tables.Add(t.Name);
            foreach (var c in t.Columns) dt.Columns.Add(c.Name, c.Type);
            return ds;
        }

        public static string Xml(DataSet ds)
        {
            var sw = new StringWriter();
            ds.WriteXml(sw, XmlWriteMode.WriteSchema);
            return sw.ToString();
        }

        // ---------------------------------------------------------------- reads

        /// <summary>
        /// Rows of a plugin table that the page's user may see within the scope (a WSVisibilityType:
        /// private = current space, space = the user's spaces, public = every space), narrowed by
        /// field = recordId (when the id isn't 0), the conditions and the kernel filter, sorted.
        /// </summary>
        public DataSet Select(PageInfo page, TableInfo t, string field, long recordId, int scope,
                              IList<Cond> conds, IList<Tuple<string, bool>> sort, KernelFilter kf)
        {
            var cmd = m_db.CreateCommand();
            var sql = new StringBuilder("SELECT " + string.Join(", ", t.Columns.Select(c => "t." + Q(c.Name))) + " FROM " + Q(t.Name) + " t");
            bool containers = kf != null && (kf.Status != 0 || kf.Dates.Count > 0 || kf.Users.Count > 0);
            if (containers)
                sql.Append(" JOIN tblAttachments a ON a.Attachment_Object_Table = " + P(cmd, ObjectTable(t)) + " AND a.Attachment_Object_ID = t." + Q(t.Key) +
                           " JOIN tblContainers c ON c.Container_ID = a.Attachment_Container_ID" +
                           " JOIN tblContainerDates d ON d.ContainerDate_ID = c.ContainerDate_ID");
            sql.Append(" WHERE " + RowFilter(cmd, page, t, "t", scope));
            if (!string.IsNullOrEmpty(field) && recordId != 0)
            {
                var c = Column(t, field);
                sql.Append(" AND t." + Q(c.Name) + " = " + P(cmd, recordId));
            }
            if (conds != null && conds.Count > 0)
                sql.Append(" AND (" + Conditions(cmd, conds, name => Tuple.Create("t." + Q(Column(t, name).Name), Column(t, name).Type)) + ")");
            if (containers) sql.Append(KernelConditions(cmd, kf, "c", "d"));
            if (sort != null && sort.Count > 0)
                sql.Append(" ORDER BY " + string.Join(", ", sort.Select(s => "t." + Q(Column(t, s.Item1).Name) + (s.Item2 ? " DESC" : ""))));
            if (kf != null && kf.FirstCount > 0) sql.Append(" LIMIT " + kf.FirstCount.ToString(CultureInfo.InvariantCulture));
            cmd.CommandText = sql.ToString();

            var ds = SchemaDataSet(t);
            var dt = ds.Tables[0];
            using (var r = cmd.ExecuteReader())
                while (r.Read())
                {
                    var row = dt.NewRow();
                    for (int i = 0; i < t.Columns.Count; i++)
                    {
                        // Sensitive columns are sent only when the kernel filter asks for them.
                        if (t.Columns[i].Sensitive && (kf == null || !kf.SensitiveColumns)) continue;
                        row[i] = ToValue(r.GetValue(i), t.Columns[i].Type);
                    }
                    dt.Rows.Add(row);
                }
            ds.AcceptChanges();
            return ds;
        }

        /// <summary>
        /// SQL that keeps the rows of alias (a plugin table) that are not recycled, that the page's
        /// user may see (own rows, public rows, space rows of the user's spaces) and that lie in scope.
        /// </summary>
        public string RowFilter(SqliteCommand cmd, PageInfo page, TableInfo t, string alias, int scope)
        {
            string spaces = string.Join(", ", MySpaces(page).Select(w => P(cmd, w)));
            if (spaces == "") spaces = "NULL";
            var sb = new StringBuilder("EXISTS (SELECT 1 FROM tlRows r WHERE r.TableName = " + P(cmd, t.Name) + " AND r.Row_ID = " + alias + "." + Q(t.Key) +
                " AND r.Recycled = 0 AND (r.Owner_User_ID = " + P(cmd, page.UserId) + " OR r.Visibility = " + Public +
                " OR (r.Visibility = " + Space + " AND r.Workshop_ID IN (" + spaces + ")))");
            if (scope == Private) sb.Append(" AND r.Workshop_ID = " + P(cmd, page.SpaceId));
            else if (scope == Space) sb.Append(" AND r.Workshop_ID IN (" + spaces + ")");
            sb.Append(")");
            return sb.ToString();
        }

        /// <summary>" AND ..." for the kernel filter's status, user and date filters on a container and its dates.</summary>
        public string KernelConditions(SqliteCommand cmd, KernelFilter kf, string c, string d)
        {
            var sb = new StringBuilder();
            // TLContainerStatus: 0 asks for any status, 255 for all but new (7) and unshared (8) containers.
            if (kf.Status == 255) sb.Append(" AND " + c + ".Status NOT IN (7, 8)");
            else if (kf.Status != 0) sb.Append(" AND " + c + ".Status = " + P(cmd, kf.Status));
            foreach (var u in kf.Users)
            {
                // TLContainerUserType: Requester (who made the container), Owner, StageOwner, LastOwner.
                string col = new[] { null, "User_ID", "Owner_User_ID", "Stage_Owner_User_ID", "Last_Owner_User_ID" }[u.Item1];
                sb.Append(col == null ? " AND 0 = 1" : " AND " + c + "." + col + " = " + P(cmd, u.Item2));
            }
            foreach (var df in kf.Dates)
            {
                // TLContainerDateType: Create, Complete, View, Due, Assigned. An unset bound asks for rows without that date.
                if (df.Item1 > 4) continue;
                string col = d + "." + new[] { "StartDate", "EndDate", "ViewedDate", "DueDate", "AssignedDate" }[df.Item1];
                if (df.Item2.Year <= 1 || df.Item3.Year <= 1) sb.Append(" AND " + col + " IS NULL");
                else sb.Append(" AND " + col + " BETWEEN " + P(cmd, df.Item2) + " AND " + P(cmd, df.Item3));
            }
            return sb.ToString();
        }

        /// <summary>
        /// The conditions as SQL: each links to the one before by its link type, opens or closes its
        /// brackets, and compares its column (or the column's coalesced value) with its parameters.
        /// resolve gives the column's SQL and type.
        /// </summary>
        public string Conditions(SqliteCommand cmd, IEnumerable<Cond> conds, Func<string, Tuple<string, Type>> resolve)
        {
            var sb = new StringBuilder();
            bool first = true;
            foreach (var cond in conds)
            {
                if (!first) sb.Append(cond.LinkType == 1 ? " OR " : " AND ");
                first = false;
                if (cond.Braket == 1) sb.Append("(");
                if (cond.Braket == 3) sb.Append("((");
                var col = resolve(cond.Column);
                string expr = cond.Coalesce == null ? col.Item1 : "COALESCE(" + col.Item1 + ", " + P(cmd, Convert(cond.Coalesce, col.Item2)) + ")";
                var ps = (cond.Params ?? new List<string>()).Select(p => P(cmd, Convert(p, col.Item2))).ToList();
                switch (cond.Condition)
                {
                    case 0: sb.Append(expr + " < " + One(ps, cond)); break;
                    case 1: sb.Append(expr + " = " + One(ps, cond)); break;
                    case 2: sb.Append(expr + " > " + One(ps, cond)); break;
                    case 3: sb.Append(expr + " BETWEEN " + One(ps, cond) + " AND " + Two(ps, cond)); break;
                    case 4: sb.Append(expr + " NOT IN (" + One(ps, cond) + string.Concat(ps.Skip(1).Select(p => ", " + p)) + ")"); break;
                    case 5: sb.Append(expr + " <= " + One(ps, cond)); break;
                    case 6: sb.Append(expr + " >= " + One(ps, cond)); break;
                    case 7: sb.Append(expr + " <> " + One(ps, cond)); break;
                    case 8: sb.Append(expr + " LIKE " + One(ps, cond)); break;
                    case 9: sb.Append(expr + " IN (" + One(ps, cond) + string.Concat(ps.Skip(1).Select(p => ", " + p)) + ")"); break;
                    case 10: sb.Append(expr + " IS NULL"); break;
                    default: throw new FaultException("Unknown condition " + cond.Condition);
                }
                if (cond.Braket == 2) sb.Append(")");
                if (cond.Braket == 4) sb.Append("))");
            }
            return sb.ToString();
        }

        private static string One(List<string> ps, Cond c)
        {
            if (ps.Count < 1) throw new FaultException(string.Format("Condition on {0} needs a value", c.Column));
            return ps[0];
        }

        private static string Two(List<string> ps, Cond c)
        {
            if (ps.Count < 2) throw new FaultException(string.Format("Condition on {0} needs two values", c.Column));
            return ps[1];
        }

        // ---------------------------------------------------------------- rows and their rights

        public class RowInfo
        {
            public long Id, Space, Owner;
            public int Visibility;
        }

        /// <summary>The live rows of the table whose field equals value (the key field when field is empty).</summary>
        public List<RowInfo> FindRows(TableInfo t, string field, long value)
        {
            var c = string.IsNullOrEmpty(field) ? Column(t, t.Key) : Column(t, field);
            var cmd = m_db.CreateCommand();
            cmd.CommandText = "SELECT r.Row_ID, r.Workshop_ID, r.Owner_User_ID, r.Visibility FROM " + Q(t.Name) + " t JOIN tlRows r ON r.TableName = " +
                P(cmd, t.Name) + " AND r.Row_ID = t." + Q(t.Key) + " WHERE r.Recycled = 0 AND t." + Q(c.Name) + " = " + P(cmd, value);
            var res = new List<RowInfo>();
            using (var r = cmd.ExecuteReader())
                while (r.Read())
                    res.Add(new RowInfo { Id = r.GetInt64(0), Space = r.GetInt64(1), Owner = r.GetInt64(2), Visibility = r.GetInt32(3) });
            return res;
        }

        public RowInfo FindRow(TableInfo t, string field, long value)
        {
            var row = FindRows(t, field, value).FirstOrDefault();
            if (row == null) throw new FaultException(string.Format("No record {0} in table {1}", value, t.Name));
            return row;
        }

        public bool VisibleBy(int visibility, RowInfo row, PageInfo page)
        {
            return row.Owner == page.UserId || visibility == Public || (visibility == Space && MySpaces(page).Contains(row.Space));
        }

        /// <summary>
        /// The owner holds every privilege. Others hold one when the visibility set for that privilege
        /// reaches them; without one, only CanViewContainer, as far as the row is visible.
        /// </summary>
        public bool HasPrivilege(TableInfo t, RowInfo row, PageInfo page, string privilege)
        {
            if (row.Owner == page.UserId) return true;
            int? vis = PrivilegeVisibility(t, row, privilege);
            if (vis.HasValue) return VisibleBy(vis.Value, row, page);
            return privilege == "CanViewContainer" && VisibleBy(row.Visibility, row, page);
        }

        public int? PrivilegeVisibility(TableInfo t, RowInfo row, string privilege)
        {
            var v = Scalar("SELECT Visibility FROM tlRowPermissions WHERE TableName = ? AND Row_ID = ? AND Permission = ?", t.Name, row.Id, privilege);
            return v == null ? (int?)null : System.Convert.ToInt32(v);
        }

        public void SetVisibility(TableInfo t, RowInfo row, string privilege, int visibility)
        {
            if (string.IsNullOrEmpty(privilege))
            {
                Exec("UPDATE tlRows SET Visibility = ? WHERE TableName = ? AND Row_ID = ?", visibility, t.Name, row.Id);
                return;
            }
            Exec("DELETE FROM tlRowPermissions WHERE TableName = ? AND Row_ID = ? AND Permission = ?", t.Name, row.Id, privilege);
            Exec("INSERT INTO tlRowPermissions VALUES (?, ?, ?, ?)", t.Name, row.Id, privilege, visibility);
        }

        /// <summary>Recycling hides the row; deleting removes it with its container.</summary>
        public void Delete(TableInfo t, RowInfo row, bool permanent)
        {
            if (!permanent)
            {
                Exec("UPDATE tlRows SET Recycled = 1 WHERE TableName = ? AND Row_ID = ?", t.Name, row.Id);
                return;
            }
            Exec("DELETE FROM " + Q(t.Name) + " WHERE " + Q(t.Key) + " = ?", row.Id);
            Exec("DELETE FROM tlRows WHERE TableName = ? AND Row_ID = ?", t.Name, row.Id);
            Exec("DELETE FROM tlRowPermissions WHERE TableName = ? AND Row_ID = ?", t.Name, row.Id);
            Exec("DELETE FROM tblContainerDates WHERE ContainerDate_ID IN (SELECT c.ContainerDate_ID FROM tblContainers c JOIN tblAttachments a ON a.Attachment_Container_ID = c.Container_ID WHERE a.Attachment_Object_Table = ? AND a.Attachment_Object_ID = ?)", ObjectTable(t), row.Id);
            Exec("DELETE FROM tblContainers WHERE Container_ID IN (SELECT Attachment_Container_ID FROM tblAttachments WHERE Attachment_Object_Table = ? AND Attachment_Object_ID = ?)", ObjectTable(t), row.Id);
            Exec("DELETE FROM tblAttachments WHERE Attachment_Object_Table = ? AND Attachment_Object_ID = ?", ObjectTable(t), row.Id);
        }

        // ---------------------------------------------------------------- saves

        /// <summary>
        /// Applies a DiffGram of the table: inserted rows get new ids and belong to the page's user
        /// and space, modified rows change the columns whose values changed, deleted rows are
        /// removed. Rows the user may not edit are left alone. With a container, each new row gets a
        /// container in the page's space. Returns the id of the last row saved, 0 when none was.
        /// </summary>
        public long Save(PageInfo page, TableInfo t, string diffGram, bool container, string publicName, PluginWebService.PluginService.ContainerData header)
        {
            var ds = SchemaDataSet(t);
            ds.ReadXml(new StringReader(diffGram), XmlReadMode.DiffGram);
            long id = 0;
            foreach (DataRow dr in ds.Tables[0].Rows)
            {
                if (dr.RowState == DataRowState.Added)
                {
                    id = System.Convert.ToInt64(Scalar("SELECT COALESCE(MAX(" + Q(t.Key) + "), 0) + 1 FROM " + Q(t.Name)));
                    dr[t.Key] = ToValue(id, Column(t, t.Key).Type);
                    Exec("INSERT INTO " + Q(t.Name) + " (" + string.Join(", ", t.Columns.Select(c => Q(c.Name))) + ") VALUES (" +
                         string.Join(", ", t.Columns.Select(c => "?")) + ")", t.Columns.Select(c => dr[c.Name]).ToArray());
                    int visibility = header == null ? Space : (int)header.VisibilityType;
                    Exec("INSERT INTO tlRows VALUES (?, ?, ?, ?, ?, 0)", t.Name, id, page.SpaceId, page.UserId, visibility);
                    if (container) AddContainer(page, t, id, publicName, header);
                    continue;
                }
                var version = dr.RowState == DataRowState.Deleted ? DataRowVersion.Original : DataRowVersion.Current;
                var row = FindRows(t, t.Key, System.Convert.ToInt64(dr[t.Key, version])).FirstOrDefault();
                if (row == null || !HasPrivilege(t, row, page, "CanEditContainer")) continue;
                if (dr.RowState == DataRowState.Deleted)
                {
                    Delete(t, row, true);
                }
                else if (dr.RowState == DataRowState.Modified)
                {
                    var changed = t.Columns.Where(c => c.Name != t.Key && !Equals(dr[c.Name, DataRowVersion.Original], dr[c.Name])).ToList();
                    if (changed.Count > 0)
                        Exec("UPDATE " + Q(t.Name) + " SET " + string.Join(", ", changed.Select(c => Q(c.Name) + " = ?")) + " WHERE " + Q(t.Key) + " = ?",
                             changed.Select(c => dr[c.Name]).Concat(new object[] { row.Id }).ToArray());
                    if (container && header != null) SetVisibility(t, row, null, (int)header.VisibilityType);
                }
                id = row.Id;
            }
            return id;
        }

        private void AddContainer(PageInfo page, TableInfo t, long id, string publicName, PluginWebService.PluginService.ContainerData h)
        {
            long cid = System.Convert.ToInt64(Scalar("SELECT COALESCE(MAX(Container_ID), 0) + 1 FROM tblContainers"));
            long did = System.Convert.ToInt64(Scalar("SELECT COALESCE(MAX(ContainerDate_ID), 0) + 1 FROM tblContainerDates"));
            long aid = System.Convert.ToInt64(Scalar("SELECT COALESCE(MAX(Attachment_ID), 0) + 1 FROM tblAttachments"));
            Exec("INSERT INTO tblContainerDates VALUES (?, ?, ?, NULL, NULL, NULL, ?, ?, ?)", did,
                 h != null && h.StartDate.Year > 1 ? h.StartDate : DateTime.Now, h != null && h.DueDate.Year > 1 ? (object)h.DueDate : DBNull.Value,
                 DateTime.Now, h != null && h.FirmTargetDate, h == null ? 0 : (int)h.Recurring);
            Exec("INSERT INTO tblContainers VALUES (?, ?, ?, ?, 1, ?, NULL, NULL, NULL, ?, ?, ?)", cid, publicName,
                 page.UserId, page.SpaceId, h != null && h.OwnerID > 0 ? h.OwnerID : page.UserId, did,
                 h != null && h.PriorityID > 0 ? (object)h.PriorityID : DBNull.Value, h == null ? null : h.Comments);
            Exec("INSERT INTO tblAttachments VALUES (?, 1, ?, ?, 1, ?, NULL)", aid, id, cid, ObjectTable(t));
        }

        // ---------------------------------------------------------------- SQL helpers

        public static string Q(string name)
        {
            return "\"" + name.Replace("\"", "\"\"") + "\"";
        }

        public string P(SqliteCommand cmd, object value)
        {
            string name = "@p" + (m_par++).ToString(CultureInfo.InvariantCulture);
            cmd.Parameters.Add(new SqliteParameter(name, value ?? DBNull.Value));
            return name;
        }

        public SqliteCommand Command(string sql)
        {
            var cmd = m_db.CreateCommand();
            cmd.CommandText = sql;
            return cmd;
        }

        public void Exec(string sql, params object[] values)
        {
            using (var cmd = Positional(sql, values)) cmd.ExecuteNonQuery();
        }

        public object Scalar(string sql, params object[] values)
        {
            using (var cmd = Positional(sql, values))
            {
                var v = cmd.ExecuteScalar();
                return v is DBNull ? null : v;
            }
        }

        private SqliteCommand Positional(string sql, object[] values)
        {
            var cmd = m_db.CreateCommand();
            cmd.CommandText = sql;
            foreach (var v in values) cmd.Parameters.Add(new SqliteParameter { Value = v ?? DBNull.Value });
            return cmd;
        }

        private static string SqlType(Type t)
        {
            if (t == typeof(bool)) return "BOOLEAN";
            if (t == typeof(DateTime)) return "DATETIME";
            if (t == typeof(string)) return "TEXT";
            if (t == typeof(decimal)) return "DECIMAL";
            if (t == typeof(double) || t == typeof(float)) return "REAL";
            return "INTEGER";
        }

        /// <summary>A condition value, given as text, in the type of its column.</summary>
        public static object Convert(string value, Type type)
        {
            if (value == null || type == null || type == typeof(string)) return value;
            if (type == typeof(bool)) return value == "1" || string.Equals(value, "true", StringComparison.OrdinalIgnoreCase);
            if (type == typeof(DateTime)) return DateTime.Parse(value, CultureInfo.InvariantCulture);
            // SQLite binds a decimal as text, which never compares as a number with COALESCE's result.
            if (type == typeof(decimal)) return double.Parse(value, CultureInfo.InvariantCulture);
            return System.Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
        }

        /// <summary>A value read from SQLite in the column's type.</summary>
        public static object ToValue(object value, Type type)
        {
            if (value == null || value is DBNull) return DBNull.Value;
            if (type == typeof(bool) && !(value is bool)) return System.Convert.ToInt64(value) != 0;
            if (type == typeof(DateTime) && value is string) return DateTime.Parse((string)value, CultureInfo.InvariantCulture);
            return System.Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
        }
    }
}
