/*
 * One record to save: its row, save type, id, key column name and public name.
 */
using System.Data;

namespace DotNetFacade
{
    public class RecordData
    {
        public string PublicName { get; set; }
        public DataRow Record { get; set; }
        public SaveType Operation { get; set; }
        public long RecordId { get; set; }

        public string KeyField { get; set; }
    }
}
