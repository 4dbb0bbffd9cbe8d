// Stand-in for the platform's workflow service (SolteDorService), which can't be had here. It is
// an ASMX service served by stubs/AspNetHost on 127.0.0.1 and speaks the SOAP 1.1 that 005's
// nistws client sends. It keeps, per database key, the workflow definitions it is given
// (SaveWorkflowDefinition) and answers the list and user queries from them. It takes the user
// and permission lists (PutUserList, PutPermissionList) and stores them, but no operation reads
// them. Only the operations the code calls.
using System.Collections.Generic;
using System.Linq;
using System.Web.Services;
using System.Xml.Serialization;

namespace WorkflowService
{
    [XmlType(Namespace = SolteDorService.TypeNs)]
    public class NISTWFItem
    {
        public string WFIKey { get; set; }
        public string WFIname { get; set; }
        public string WFIDescription { get; set; }
    }

    [XmlType(Namespace = SolteDorService.TypeNs)]
    public class NISTWFDefinition
    {
        public long WFID { get; set; }
        public string WFname { get; set; }
    }

    [WebService(Namespace = Ns)]
    [WebServiceBinding(Name = "SolteDorServiceSoap")]
    public class SolteDorService : WebService
    {
        public const string Ns = "http://www.workflow-host.example/App_Code/WebServices/NISTWS/";
        public const string TypeNs = "http://www.servicehost.example/App_Code/WebServices/NISTWS/";

        private class Definition
        {
            public long ID;
            public string Key;
            public byte[] Xml;
            public SolteDor.Workflow Workflow;
        }

        private static readonly object Sync = new object();
        private static readonly List<Definition> Definitions = new List<Definition>();
        private static readonly Dictionary<string, NISTWFItem[]> Users = new Dictionary<string, NISTWFItem[]>();
        private static readonly Dictionary<string, NISTWFItem[]> Permissions = new Dictionary<string, NISTWFItem[]>();

        /// <summary>Stores a definition under the key: id 0 adds it with a new id, another id replaces it.</summary>
        [WebMethod]
        public long SaveWorkflowDefinition(long id, string Key, [XmlElement(DataType = "base64Binary")] byte[] XMLData)
        {
            var wf = SolteDor.Workflow.FromXML(XMLData);
            lock (Sync)
            {
                var def = Definitions.FirstOrDefault(d => d.ID == id && id != 0);
                if (def == null)
                {
                    def = new Definition { ID = Definitions.Count == 0 ? 1 : Definitions.Max(d => d.ID) + 1 };
                    Definitions.Add(def);
                }
                def.Key = Key;
                def.Xml = XMLData;
                def.Workflow = wf;
                return def.ID;
            }
        }

        [WebMethod]
        public NISTWFDefinition[] GetWorkflowDefinitions(string Key)
        {
            lock (Sync)
                return Definitions.Where(d => d.Key == Key)
                    .Select(d => new NISTWFDefinition { WFID = d.ID, WFname = d.Workflow.Name }).ToArray();
        }

        /// <summary>The first definition under the key in which the user takes part in an activity, or none.</summary>
        [WebMethod]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] GetUserWFD(string Key, long UserID)
        {
            string user = UserID.ToString();
            lock (Sync)
                return Definitions.Where(d => d.Key == Key && d.Workflow.SegmentList
                        .Any(s => s.StepItemList.Any(a => a.UserList.Any(u => u.uKey == user))))
                    .Select(d => d.Xml).FirstOrDefault();
        }

        [WebMethod]
        public void PutUserList(string Key, NISTWFItem[] UserList)
        {
            lock (Sync) Users[Key] = UserList;
        }

        [WebMethod]
        public void PutPermissionList(string Key, NISTWFItem[] PermissionList)
        {
            lock (Sync) Permissions[Key] = PermissionList;
        }
    }
}
