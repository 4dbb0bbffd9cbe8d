using System.Collections.Generic;
using TLPluginUtils;
using TLPluginUtils.Enumerations;

namespace DotNetFacade
{
    /// <summary>
    /// Basic table definition.
    /// </summary>
    public class TableDef
    {
        /// <summary>
        /// Table name.
        /// </summary>
        public string Name { get; set; }


        /// <summary>
        /// Columns inside this table.
        /// </summary>
        public IList<TableColumn> Columns { get; set; }
        
        /// <summary>
        /// Primary-Foreign table join relation.
        /// Ignored on primary table.
        /// </summary>
        public TLRelations PrimaryJoinType { get; set; }


        /// <summary>
        /// Additional filtering conditions.
        /// </summary>
        public IList<TLJoinerCondition> Conditions { get; set; }


        /// <summary>
        /// Lists start empty so callers can add columns and conditions without a null check.
        /// </summary>
        public TableDef()
        {
            Columns = new List<TableColumn>();
            Conditions = new List<TLJoinerCondition>();
        }

        /// <summary>
        /// Name must match a table definition returned by the service, since the query builder
        /// looks tables up by this name.
        /// </summary>
        public TableDef(string name)
        {
            Columns = new List<TableColumn>();
            Conditions = new List<TLJoinerCondition>();
            Name = name;
        }
    }
}
