/*
 * Runs read queries through the plugin web service and returns the rows as a DataTable. The
 * caller's QueryData is turned into a TLTableJoinerList, built against table definitions fetched
 * from the service. The joiner list and the kernel filter are each serialized to UTF-8 XML bytes
 * and sent with the API key. The returned bytes are deserialized into a DataSet, and only its
 * first table is handed back. Execute sends a plain request, while ExecuteEx also sends the
 * visibility type. The SOAP client and API key are set once in the constructor and shared by every
 * call.
 */
using System;
using System.Data;
using System.IO;
using System.Xml;
using System.Xml.Serialization;
using AldeRix.TLUpgradeManager;
using TLPluginUtils;
using AldeRix.TLFrameworkBL;
using PluginWebService.PluginService;
using TLKernelDataFilter = TLPluginUtils.TLKernelDataFilter;
using TLTableConditionList = TLPluginUtils.TLTableConditionList;
using TLConditionSort = TLPluginUtils.TLConditionSort;

namespace DotNetFacade
{
    /// <summary>
    /// This class is used to query any table through the Container.
    /// </summary>
    public class Query
    {
        /// <summary>
        /// The client is obtained once from ApiUtility and reused for every service call this
        /// instance makes.
        /// </summary>
        private readonly PluginManagerServiceSoapClient _soapclient;
        private readonly string _apiKey;

        public Query(string apiKey)
        {
            _soapclient = ApiUtility.GetService();
            _apiKey = apiKey;
        }

        /// <summary>
        /// Generates the joiner for the container.
        /// <param name="queryData">The container configuration.</param>
        /// </summary>
        private TLTableJoinerList GenerateJoinerList(QueryData queryData)
        {
            // The plugin name is asked for on every query and passed to each AddTableDef call and
            // to the final container joiner.
            var containerPluginName = _soapclient.GetPluginName(_apiKey);

            TLTableJoiner tableJoiner;
            var tableJoinerList = new TLTableJoinerList();

            // Table definitions are fetched anew on each query; a null or empty reply turns into
            // an empty array rather than an error.
            var tableDefs = TableArrayFromXml(_soapclient.GetTableDef(_apiKey));

            var primaryTableDef = tableDefs.FindByName(queryData.PrimaryTable.Name);

            // The primary table is added first, with no foreign-key joiner and relation None, so
            // that every later table is joined onto it.
            tableJoiner = tableJoinerList.AddTableDef(primaryTableDef, null, TLPluginUtils.Enumerations.TLRelations.None, "", containerPluginName);

            // A sort is added only when PrimaryFieldSort is not the empty string, which is its
            // default in QueryData.
            if (queryData.PrimaryFieldSort != "")
            {
                var conditionSort = new TLConditionSort();
                conditionSort.Column = queryData.PrimaryFieldSort;
                conditionSort.Descent = queryData.PrimaryFieldSortDesc;

                tableJoiner.ConditionSort.Add(conditionSort);
            }

            foreach (var column in queryData.PrimaryTable.Columns)
            {
                tableJoiner.AddColumn(column.Name, column.Alias, column.Visible);
            }

            var primaryTableFilterCount = queryData.PrimaryTable.Conditions.Count;
            if (primaryTableFilterCount != 0)
            {
                foreach (var joinerCondition in queryData.PrimaryTable.Conditions)
                {
                    tableJoiner.tableConditionList.Add(joinerCondition);
                }
            }

            // Joined tables are added in list order. Each is linked through the foreign key named
            // in TableJoin.ForeignKey and joined with the relation in TableJoin.Joiner. From here
            // on, tableJoiner points at the table just added, so its columns and conditions go to
            // that table.
            foreach (var tmpJoin in queryData.JoinedTables)
            {
                var tableDef = tableDefs.FindByName(tmpJoin.Table.Name);
                var fk = tableJoinerList.FindFKByName(tableDef, tmpJoin.ForeignKey);


                tableJoiner = tableJoinerList.AddTableDef(tableDef, new TLTableDefJoinerFK(fk, "", ""), tmpJoin.Joiner, "", containerPluginName);

                foreach (var column in tmpJoin.Table.Columns)
                {
                    tableJoiner.AddColumn(column.Name, column.Alias, column.Visible);
                }

                foreach (var joinerCondition in tmpJoin.Conditions)
                {
                    tableJoiner.tableConditionList.Add(joinerCondition);
                }
            }

            // The list ends with a joiner to the container, keyed on the first column of the
            // primary table's first primary key.
            tableJoinerList.AddContainerJoiner(containerPluginName, queryData.PrimaryTable.Name,
                                               primaryTableDef.PrimaryKeys[0].ColumnNames[0]);

            return tableJoinerList;
        }
        /// <summary>
        /// Executes a simple query for the container.
        /// <param name="queryData">The container configuration.</param>
        /// </summary>
        public DataTable Execute(QueryData queryData)
        {
            var tableJoinerList = GenerateJoinerList(queryData);
            // The kernel filter comes from QueryData, whose constructor sets it to a new, empty
            // filter unless the caller replaces it.
            var ds = GetDataSet(tableJoinerList, _apiKey, queryData.KernelFilter);

            // Only the first table of the returned DataSet is returned; any further tables are
            // dropped.
            return ds.Tables[0];
        }

        /// <summary>
        /// Executes a extended query for the container.
        /// <param name="queryData">The container configuration.</param>
        /// </summary>
        public DataTable ExecuteEx(QueryData queryData)
        {
            var tableJoinerList = GenerateJoinerList(queryData);
            // Same as Execute, except that the request also carries queryData.VisibiltyType.
            var ds = GetDataSetEx(tableJoinerList, _apiKey, queryData.KernelFilter, queryData.VisibiltyType);

            return ds.Tables[0];
        }

        /// <summary>
        /// Sends the joiner list and the filter as two separate XML byte arrays in one
        /// QueryPluginData call, and turns the reply into a DataSet.
        /// </summary>
        private DataSet GetDataSet(TLTableJoinerList tjList, string apiKey, TLKernelDataFilter KernelFilter)
        {
            //serialize query data...

            byte[] queryData;

            using (var ms = new MemoryStream())
            {
                // The writer is disposed before ms.ToArray, so its buffered output is flushed into
                // the stream; reading earlier could give truncated XML.
                using (var xtw = new XmlTextWriter(ms, System.Text.Encoding.UTF8))
                {
                    //serialize as xml
                    var xmlSerializer = new XmlSerializer(typeof(TLTableJoinerList));
                    xmlSerializer.Serialize(xtw, tjList);
                }

                queryData = ms.ToArray();
            }

            //serialize data filter....
            var extraConditions = new TLTableConditionList();
            // The kernel filter travels inside an otherwise new condition list, since the service
            // takes a serialized TLTableConditionList as its filter.
            extraConditions.KernelFilter = KernelFilter;

            byte[] dataFilter;

            using (var ms = new MemoryStream())
            {
                using (var xtw = new XmlTextWriter(ms, System.Text.Encoding.UTF8))
                {
                    //serialize as xml
                    var xmlSerializer = new XmlSerializer(typeof(TLTableConditionList));
                    xmlSerializer.Serialize(xtw, extraConditions);
                }

                dataFilter = ms.ToArray();
            }


            return ApiUtility.DeserializeDataset(_soapclient.QueryPluginData(apiKey, queryData, dataFilter));
        }

        /// <summary>
        /// Serializes in the same way as GetDataSet, but packs the key, both byte arrays and the
        /// visibility type into one WSQueryDataRequest for QueryPluginDataEx.
        /// </summary>
        private DataSet GetDataSetEx(TLTableJoinerList tjList, string apiKey, TLKernelDataFilter KernelFilter, WSVisibilityType CntVisibilityType)
        {
            //serialize query data...
            var apiReqData = new WSQueryDataRequest();
            apiReqData.Key = apiKey;

            byte[] queryData;

            using (var ms = new MemoryStream())
            {
                using (var xtw = new XmlTextWriter(ms, System.Text.Encoding.UTF8))
                {
                    //serialize as xml
                    var xmlSerializer = new XmlSerializer(typeof(TLTableJoinerList));
                    xmlSerializer.Serialize(xtw, tjList);
                }

                queryData = ms.ToArray();
            }

            apiReqData.QueryData = queryData;

            //serialize data filter....
            var extraConditions = new TLTableConditionList();
            extraConditions.KernelFilter = KernelFilter;

            byte[] dataFilter;

            using (var ms = new MemoryStream())
            {
                using (var xtw = new XmlTextWriter(ms, System.Text.Encoding.UTF8))
                {
                    //serialize as xml
                    var xmlSerializer = new XmlSerializer(typeof(TLTableConditionList));
                    xmlSerializer.Serialize(xtw, extraConditions);
                }

                dataFilter = ms.ToArray();
            }

            apiReqData.DataFilter = dataFilter;
            apiReqData.CntVisibilityType = CntVisibilityType;

            return ApiUtility.DeserializeDataset(_soapclient.QueryPluginDataEx(apiReqData));
        }

        /// <summary>
        /// Deserializes an array of TLTableDefs from XML.
        /// </summary>
        /// <param name="bytes">Array of bytes representing TLTableDefArray.</param>
        /// <returns>Empty TLTableDefArray or one filled up with tabledefs.</returns>
        private static TLTableDefArray TableArrayFromXml(byte[] bytes)
        {
            var lst = new TLTableDefArray();

            // A null or zero-length reply skips parsing and yields an empty TLTableDefArray.
            if (bytes == null || bytes.Length < 1)
            {
                return lst;
            }

            using (var ms = new MemoryStream())
            {
                ms.Write(bytes, 0, bytes.Length);
                // The stream is rewound after writing, so the reader starts at the first byte
                // rather than at the end.
                ms.Position = 0;
                using (var xtr = new XmlTextReader(ms))
                {
                    // With no resolver, external resources that the XML refers to are not fetched
                    // while it is read.
                    xtr.XmlResolver = null;
                    var xmlSerializer = new XmlSerializer(typeof(TLTableDefArray));
                    lst = (TLTableDefArray)xmlSerializer.Deserialize(xtr);
                    xtr.Close();
                }
                ms.Close();
            }

            return lst;
        }
    }
}
