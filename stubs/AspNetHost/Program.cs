// Stand-in for IIS: a short ASP.NET host for this machine, where no IIS runs and Debian's xsp4
// doesn't start on Mono 6.8. It serves one folder (pages, web services, handlers) on 127.0.0.1
// through System.Web.Hosting: HttpListener takes the requests, and HttpRuntime.ProcessRequest
// runs each one in the ASP.NET application domain of that folder.
// Usage: mono AspNetHost.exe <folder> <port>
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Web;
using System.Web.Hosting;

namespace AspNetHost
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: AspNetHost <folder> <port>");
                return 2;
            }
            Start(args[0], int.Parse(args[1]));
            Console.WriteLine("Serving {0} on http://127.0.0.1:{1}/", Path.GetFullPath(args[0]), args[1]);
            System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
            return 0;
        }

        /// <summary>Serves the folder on http://127.0.0.1:port/ until the process ends.</summary>
        public static HttpListener Start(string folder, int port)
        {
            folder = Path.GetFullPath(folder);
            // ApplicationHost loads the host's assembly in the new domain from the folder's bin.
            string bin = Path.Combine(folder, "bin");
            Directory.CreateDirectory(bin);
            string self = typeof(Program).Assembly.Location;
            File.Copy(self, Path.Combine(bin, Path.GetFileName(self)), true);
            var host = (AppHost)ApplicationHost.CreateApplicationHost(typeof(AppHost), "/", folder);
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            listener.BeginGetContext(OnRequest, Tuple.Create(listener, host));
            return listener;
        }

        private static void OnRequest(IAsyncResult ar)
        {
            var state = (Tuple<HttpListener, AppHost>)ar.AsyncState;
            HttpListenerContext ctx;
            try { ctx = state.Item1.EndGetContext(ar); }
            catch (ObjectDisposedException) { return; }
            catch (HttpListenerException) { return; }
            state.Item1.BeginGetContext(OnRequest, state);
            var req = ctx.Request;
            byte[] body;
            using (var ms = new MemoryStream())
            {
                req.InputStream.CopyTo(ms);
                body = ms.ToArray();
            }
            var headers = new Dictionary<string, string>();
            foreach (string name in req.Headers) headers[name] = req.Headers[name];
            Response res;
            try
            {
                res = state.Item2.Process(req.HttpMethod, req.Url.AbsolutePath, req.Url.Query.TrimStart('?'), headers, body);
            }
            catch (Exception ex)
            {
                res = new Response { Status = 500, Body = System.Text.Encoding.UTF8.GetBytes(ex.ToString()) };
            }
            ctx.Response.StatusCode = res.Status;
            foreach (var h in res.Headers)
            {
                if (string.Equals(h.Key, "Content-Length", StringComparison.OrdinalIgnoreCase)) continue;
                if (string.Equals(h.Key, "Content-Type", StringComparison.OrdinalIgnoreCase)) ctx.Response.ContentType = h.Value;
                else ctx.Response.AddHeader(h.Key, h.Value);
            }
            ctx.Response.ContentLength64 = res.Body.Length;
            ctx.Response.OutputStream.Write(res.Body, 0, res.Body.Length);
            ctx.Response.Close();
        }
    }

    [Serializable]
    public class Response
    {
        public int Status = 200;
        public List<KeyValuePair<string, string>> Headers = new List<KeyValuePair<string, string>>();
        public byte[] Body = new byte[0];
    }

    /// <summary>Lives in the ASP.NET application domain and runs the requests there.</summary>
    public class AppHost : MarshalByRefObject
    {
        public override object InitializeLifetimeService() { return null; }

        public Response Process(string method, string path, string query, Dictionary<string, string> headers, byte[] body)
        {
            var res = new Response();
            var output = new MemoryStream();
            var wr = new WorkerRequest(method, path, query, headers, body, res, output);
            HttpRuntime.ProcessRequest(wr);
            wr.Done.WaitOne();
            res.Body = output.ToArray();
            return res;
        }
    }

    internal class WorkerRequest : SimpleWorkerRequest
    {
        private readonly string m_method, m_path;
        private readonly Dictionary<string, string> m_headers;
        private readonly byte[] m_body;
        private readonly Response m_res;
        private readonly Stream m_output;
        public readonly System.Threading.ManualResetEvent Done = new System.Threading.ManualResetEvent(false);

        public WorkerRequest(string method, string path, string query, Dictionary<string, string> headers, byte[] body, Response res, Stream output)
            : base(path.TrimStart('/'), query, TextWriter.Null)
        {
            m_method = method; m_path = path; m_headers = headers; m_body = body; m_res = res; m_output = output;
        }

        public override string GetHttpVerbName() { return m_method; }
        public override string GetUriPath() { return m_path; }
        public override string GetLocalAddress() { return "127.0.0.1"; }
        public override string GetRemoteAddress() { return "127.0.0.1"; }

        public override string GetKnownRequestHeader(int index)
        {
            string value;
            return m_headers.TryGetValue(GetKnownRequestHeaderName(index), out value) ? value : null;
        }

        public override string GetUnknownRequestHeader(string name)
        {
            string value;
            return m_headers.TryGetValue(name, out value) ? value : null;
        }

        public override string[][] GetUnknownRequestHeaders()
        {
            var list = new List<string[]>();
            foreach (var h in m_headers)
                if (GetKnownRequestHeaderIndex(h.Key) < 0) list.Add(new[] { h.Key, h.Value });
            return list.ToArray();
        }

        public override byte[] GetPreloadedEntityBody() { return m_body; }
        public override bool IsEntireEntityBodyIsPreloaded() { return true; }
        public override int GetPreloadedEntityBodyLength() { return m_body.Length; }
        public override int GetTotalEntityBodyLength() { return m_body.Length; }

        public override void SendStatus(int statusCode, string statusDescription) { m_res.Status = statusCode; }

        public override void SendKnownResponseHeader(int index, string value)
        {
            m_res.Headers.Add(new KeyValuePair<string, string>(GetKnownResponseHeaderName(index), value));
        }

        public override void SendUnknownResponseHeader(string name, string value)
        {
            m_res.Headers.Add(new KeyValuePair<string, string>(name, value));
        }

        public override void SendResponseFromMemory(byte[] data, int length) { m_output.Write(data, 0, length); }

        public override void EndOfRequest() { Done.Set(); }
    }
}
