using System;
using System.Data;
using System.IO;
using AldeRix.TLFrameworkBL;
using PluginWebService;
using System.Xml;
using System.Xml.Serialization;
using System.Text;
using PluginWebService.PluginService;
using System.Web;

namespace DotNetFacade {
    class ApiUtility {
        /// <summary>
        /// Converts XML string into a dataset
        /// </summary>
        /// <param name="xml"></param>
        /// <returns></returns>
        public static DataSet DeserializeDataset(string xml){
            var strm = new StringReader(xml);
			var ds = new DataSet();
			ds.ReadXml(XmlReader.Create(strm, new XmlReaderSettings { DtdProcessing = DtdProcessing.Ignore, XmlResolver = null }));
            return ds;
        }

        /// <summary>
        /// Converts dataset into XML string
        /// </summary>
        /// <param name="dataSet"></param>
        /// <returns></returns>
        public static string SerializeDataset(DataSet dataSet) 
        {
            var stringWriter = new StringWriter();
            // DiffGram mode keeps row states and original values, which the service needs to tell
            // inserts from updates.
            dataSet.WriteXml(stringWriter, XmlWriteMode.DiffGram);
            return stringWriter.ToString();
        }


        /// <summary>
        /// Converts TLTableJoinerList into XML
        /// </summary>
        /// <param name="tJoiner"></param>
        /// <returns></returns>
        public static string SerializeTableJoiner(TLTableJoinerList tJoiner) {
            // Output is UTF-8 and may begin with a byte-order mark, which GetString keeps as a
            // character.
            MemoryStream outStream = new MemoryStream();
                XmlTextWriter xmlWriter = new XmlTextWriter(outStream, Encoding.UTF8);
                XmlSerializer serializer = new XmlSerializer(typeof(TLTableJoinerList));
                serializer.Serialize(xmlWriter, tJoiner);
                byte[] stringBytes = outStream.ToArray();
                outStream.Close();
                return Encoding.UTF8.GetString(stringBytes);
        }

        /// <summary>
        /// Create service endpoint object with service url supplied from an optional a configuration file 
        /// </summary>
        /// <returns></returns>
        public static PluginManagerServiceSoapClient GetService() {
            // An optional saasmaker.config in the web root overrides the service address. Without
            // it, the client's own configuration is used.
            var configPath = HttpContext.Current.Server.MapPath("~/saasmaker.config");
            if (File.Exists(configPath)) {
                return new PluginManagerServiceSoapClient("PluginManagerServiceSoap", ReadWsUrlFromFile(@configPath));
            } 
            return new PluginManagerServiceSoapClient();
        }

        /// <summary>
        /// Parses service's url from the configuration file
        /// </summary>
        /// <param name="fileName"></param>
        /// <returns></returns>
        private static string ReadWsUrlFromFile(string fileName) {
            string result = null;
            using (var xr = new XmlTextReader(fileName)) {
                xr.XmlResolver = null;
                while (xr.Read()) {
                    // The element name is compared case-insensitively. If several api elements
                    // exist, the last url wins, and the result is null when none is found.
                    if (xr.NodeType == XmlNodeType.Element && xr.Name.ToLower() == "api") {
                            result = xr.GetAttribute("url");
                    }
                }
            }
            return result;
        }
    }
}
