/*
 * Lists the records to save into one named table. AddRecord wraps each row with its key column,
 * save type and id, and appends it in call order.
 */
using PluginWebService.PluginService;
using System.Collections.Generic;
using System.Data;

namespace DotNetFacade
{
    public class SaveTableParams
    {
        public string TableName { get; set; }

        public IList<RecordData> RecordsData { get; set; }

        public SaveTableParams()
        {
            RecordsData = new List<RecordData>();
        }

        /// <summary>
        /// Takes no record name, so PublicName is left unset on the stored RecordData.
        /// </summary>
        public void AddRecord(DataRow record, string keyField, SaveType operation, long recordId)
        {
            RecordsData.Add(new RecordData
            {
                KeyField = keyField,
                Operation = operation,
                Record = record,
                RecordId = recordId,
            });
        }
    }
}
