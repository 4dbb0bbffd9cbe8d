/*
 * Request parameter classes that PluginManager reads to build service requests. GetRecordParams
 * carries table, key field and record id. GetParams adds filters, a kernel filter and a sort,
 * which ConvertDataFilter turns into a service condition list, or into null when all three are
 * empty.
 */
using System.Collections.Generic;
using TLPluginUtils;
using Enumerations = TLPluginUtils.Enumerations;


namespace DotNetFacade {
    public class GetRecordParams {
        #region Public properties

        public string KeyField { get; set; }

        public string TableName { get; set; }

        public long RecordId { get; set; }

        #endregion
    }

    /// <summary>
    /// Helper class for use with method SetRecordVisibility calls
    /// </summary>
    public class SetRecordPermissionParams : GetRecordParams {
        ///container visibility type 
        public PluginWebService.PluginService.WSVisibilityType VisibiltyType { get; set; }
    }

    public class GetParams : GetRecordParams {
        /// <summary>
        /// flag for search in current workspace or through all user workspaces
        /// </summary>
        public bool OnlyCurrentSpace { get; set; }

        public IList<TLJoinerCondition> Filters { get; set; }

        public TLKernelDataFilter KernelFilter { get; set; }

        public TLConditionSort Sort { get; set; }

        /// <summary>
        /// These defaults let ConvertDataFilter read Filters.Count and KernelFilter directly;
        /// setting either to null would make it throw.
        /// </summary>
        public GetParams() {
            OnlyCurrentSpace = true;
            Filters = new List<TLJoinerCondition>();
            KernelFilter = new TLKernelDataFilter();
        }

        public void AddFilter(string columnName, string coalesceValue, Enumerations.TLCondition sqlOperator, 
            List<string> parameterValues, Enumerations.TLLinkType bitWise) {
            // Each call appends one condition with condType NoCondition and the default bracket;
            // ConvertDataFilter copies conditions in the order they were added.
            var filter = new TLJoinerCondition {
                                                   column = columnName,
                                                   CoalesceValue = coalesceValue,
                                                   condType = TLPluginUtils.Enumerations.TLCondType.NoCondition,
                                                   SQLParameters = parameterValues,
                                                   SQLCondition = sqlOperator,
                                                   LinkType = bitWise
                                               };
            Filters.Add(filter);
        }
    }

    /// <summary>
    /// Extened version of GetParams. 
    /// Additional VisibiltyType filter paramater support  
    /// </summary>
    public class GetParamsEX : GetParams {
        /// <summary>
        /// GetRecordsEx sends this as CntVisibilityType, and it does not send OnlyCurrentSpace.
        /// </summary>
        public PluginWebService.PluginService.WSVisibilityType VisibiltyType { get; set; }        
    }

}
