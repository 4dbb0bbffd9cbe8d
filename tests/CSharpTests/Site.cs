using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Runtime.Serialization.Formatters.Binary;
using System.ServiceModel;
using System.Web;
using DotNetFacade;
using Xunit;

namespace CSharpTests
{
    /// <summary>
    /// Starts the plugin service stand-in and, on the ASP.NET host, a site whose web.config points
    /// the facade's client endpoint at it. Run sends a test body to the site's run.ashx, which runs
    /// it inside that ASP.NET request with a PluginManager for the given page key.
    /// </summary>
    public sealed class Site : IDisposable
    {
        private readonly ServiceHost m_service;
        private readonly HttpListener m_web;
        private readonly int m_webPort;
        public readonly string Folder;

        public Site()
        {
            string bin = Path.GetDirectoryName(new Uri(typeof(Site).Assembly.CodeBase).LocalPath);
            int servicePort = FreePort();
            m_webPort = FreePort();
            m_service = PluginServiceStub.Program.Start(Path.Combine(bin, "PluginService.config"), servicePort);
            Folder = Path.Combine(Path.GetTempPath(), "plugin-site-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(Folder, "bin"));
            foreach (var dll in Directory.GetFiles(bin, "*.dll")) File.Copy(dll, Path.Combine(Folder, "bin", Path.GetFileName(dll)));
            File.WriteAllText(Path.Combine(Folder, "web.config"),
                "<configuration><system.web><httpHandlers><add verb=\"*\" path=\"run.ashx\" type=\"CSharpTests.RunHandler, CSharpTests\" /></httpHandlers></system.web>" +
                "<system.serviceModel><client><endpoint name=\"PluginManagerServiceSoap\" binding=\"basicHttpBinding\" contract=\"PluginService.PluginManagerServiceSoap\"" +
                " address=\"http://127.0.0.1:" + servicePort + "/PluginManagerService.asmx\" /></client></system.serviceModel></configuration>");
            m_web = AspNetHost.Program.Start(Folder, m_webPort);
        }

        /// <summary>The stand-in serving the site's facade calls, with what it received.</summary>
        public PluginServiceStub.PluginManagerService Service
        {
            get { return (PluginServiceStub.PluginManagerService)m_service.SingletonInstance; }
        }

        private static int FreePort()
        {
            var l = new TcpListener(IPAddress.Loopback, 0);
            l.Start();
            int port = ((IPEndPoint)l.LocalEndpoint).Port;
            l.Stop();
            return port;
        }

        /// <summary>Runs body inside an ASP.NET request of the site, for the page with this key, and returns its result.</summary>
        public object Run(string key, Func<PluginManager, object> body, string query = "")
        {
            return Send(key + query, body, null);
        }

        /// <summary>The same with an argument for the body.</summary>
        public object Run(string key, object arg, Func<PluginManager, object, object> body)
        {
            return Send(key, body, arg);
        }

        private object Send(string query, Delegate body, object arg)
        {
            var req = (HttpWebRequest)WebRequest.Create("http://127.0.0.1:" + m_webPort + "/run.ashx?" + RequestConstants.API_KEY + "=" + query);
            req.Method = "POST";
            req.Timeout = req.ReadWriteTimeout = 60000;
            using (var s = req.GetRequestStream()) new BinaryFormatter().Serialize(s, new[] { body, arg });
            using (var res = (HttpWebResponse)req.GetResponse())
            using (var s = res.GetResponseStream())
            {
                var reply = (object[])new BinaryFormatter().Deserialize(s);
                if (reply[0] != null) throw new RemoteException((string)reply[0], (string)reply[1]);
                return reply[1];
            }
        }

        public void Dispose()
        {
            m_web.Close();
            m_service.Close();
            try { Directory.Delete(Folder, true); } catch (IOException) { }
        }
    }

    /// <summary>An exception thrown inside the site's request, by its type name and message.</summary>
    public class RemoteException : Exception
    {
        public readonly string Type;
        public RemoteException(string type, string message) : base(type + ": " + message) { Type = type; }
    }

    /// <summary>Runs a posted test body with a PluginManager for the request's page key and sends back its result or exception.</summary>
    public class RunHandler : IHttpHandler
    {
        public bool IsReusable { get { return false; } }

        public void ProcessRequest(HttpContext context)
        {
            var posted = (object[])new BinaryFormatter().Deserialize(context.Request.InputStream);
            object[] reply;
            try
            {
                var pm = new PluginManager(context.Request[RequestConstants.API_KEY]);
                var body = posted[0] as Func<PluginManager, object>;
                reply = new[] { null, body != null ? body(pm) : ((Func<PluginManager, object, object>)posted[0])(pm, posted[1]) };
            }
            catch (Exception e)
            {
                reply = new object[] { e.GetType().FullName, e.Message };
            }
            new BinaryFormatter().Serialize(context.Response.OutputStream, reply);
        }
    }

    [CollectionDefinition("site")]
    public class SiteCollection : ICollectionFixture<Site> { }
}
