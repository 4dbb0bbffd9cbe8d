using System.Collections.Generic;
using TLPluginUtils;

namespace DotNetFacade
{
    /// <summary>
    /// Uses the workflow primary table and all the joined tables.
    /// Contains the primary table key and sorting columns.
    /// </summary>
    public class QueryData
    {
        /// <summary>
        /// Primary table's PK or FK column name.
        /// </summary>
        public string PrimaryFieldSort { get; set; }

        /// <summary>
        /// Is descending relation.
        /// </summary>
        public bool PrimaryFieldSortDesc { get; set; }

        /// <summary>
        /// Container's primary table.
        /// </summary>
        public TableDef PrimaryTable { get; set; }

        /// <summary>
        /// Tables joined with primary table.
        /// Identified by foreign key - primary table.
        /// </summary>
        public IList<TableJoin> JoinedTables { get; set; }

        /// <summary>
        /// Some router settings that govern how data is to be fetched.
        /// </summary>
        public TLKernelDataFilter KernelFilter { get; set; }

        /// <summary>
        /// Starts with no joins, an empty kernel filter and no sort, so a bare query returns the
        /// primary table unsorted.
        /// </summary>
        public QueryData()
        {
            JoinedTables = new List<TableJoin>();
            KernelFilter = new TLKernelDataFilter();
            // Empty string, not null, marks "no sort"; the joiner builder compares against empty,
            // so a null here would add a sort on a null column.
            PrimaryFieldSort = "";
            PrimaryFieldSortDesc = false;
        }

        /// <summary>
        /// Used only by ExecuteEx; Execute ignores it.
        /// </summary>
        public PluginWebService.PluginService.WSVisibilityType VisibiltyType { get; set; }
    }
}
