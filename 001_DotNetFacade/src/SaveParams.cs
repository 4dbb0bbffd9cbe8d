/*
 * Describes a save into one table: the records, the container data, whether only the current space
 * counts, and the records' visibility. AddRecord appends the entries in call order.
 */
using System.Collections.Generic;
using PluginWebService.PluginService;
using System.Data;

namespace DotNetFacade
{
    public class SaveParams
    {
        public string TableName { get; set; }

        public IList<RecordData> RecordsData { get; set; }

        public ContainerData ContainerData { get; set; }
        public bool OnlyCurrentSpace { get; set; }
        public WSVisibilityType RecordVisibility { get; set; }

        public SaveParams()
        {
            RecordsData = new List<RecordData>();
            // OnlyCurrentSpace starts as true, and the record list starts empty.
            OnlyCurrentSpace = true;
        }

        /// <summary>
        /// The record name defaults to empty and is stored as PublicName.
        /// </summary>
        public void AddRecord(DataRow record, string keyField, SaveType operation, long recordId, string recordName = "")
        {
            RecordsData.Add(new RecordData
            {
                KeyField = keyField,
                Operation = operation,
                Record = record,
                RecordId = recordId,
                PublicName = recordName
            });
        }
    }
}
