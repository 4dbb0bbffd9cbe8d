using System.Collections.Generic;
using TLPluginUtils;
using TLPluginUtils.Enumerations;

namespace DotNetFacade
{
    /// <summary>
    /// Class used to store info for table joining.
    /// </summary>
    public class TableJoin
    {
        /// <summary>
        /// Foreign table.
        /// </summary>
        public TableDef Table { get; set; }

        /// <summary>
        /// Foreign key column name.
        /// </summary>
        public string ForeignKey { get; set; }

        /// <summary>
        /// Foreign-Primary relation.
        /// </summary>
        public TLRelations Joiner { get; set; }

        /// <summary>
        /// Additional filtering conditions.
        /// </summary>
        public IList<TLJoinerCondition> Conditions { get; set; }


        /// <summary>
        /// Without a relation argument the join uses the first value of TLRelations.
        /// </summary>
        public TableJoin()
        {
            Joiner = default(TLRelations);
            Conditions = new List<TLJoinerCondition>();
        }

        public TableJoin(TLRelations JoinType)
        {
            Joiner = JoinType;
            Conditions = new List<TLJoinerCondition>();
        }

        /// <summary>
        /// Appends to this join's conditions; the place defaults to the first TLCondType value.
        /// Parameters and coalesce value are passed through unchanged to the host.
        /// </summary>
        public void AddCondition(string columnName, TLCondition condition, PluginWebService.PluginService.ArrayOfString parameters, string CoalesceValue, TLCondType condPlace = default(TLCondType))
        {
            Conditions.Add(new TLJoinerCondition
            {
                column = columnName,
                SQLCondition = condition,
                condType = condPlace,
                SQLParameters = parameters,
                CoalesceValue = CoalesceValue
            });
        }
    }
}
