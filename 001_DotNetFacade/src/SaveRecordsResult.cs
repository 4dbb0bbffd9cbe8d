/*
 * Holds a save status and record ids; a new instance reports Success with an empty id list.
 */
using System.Collections.Generic;

namespace DotNetFacade
{
    public class SaveRecordsResult
    {
        public SaveStatus Status { get; set; }

        public IList<long> RecordIds { get; set; }

        public SaveRecordsResult()
        {
            RecordIds = new List<long>();
            Status = SaveStatus.Success;
        }
    }
}
