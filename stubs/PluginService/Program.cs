// Stand-in for the platform's plugin SOAP service (PluginManagerService), which the facade
// (001_DotNetFacade) calls through the proxy (002). It hosts the proxy's own contract,
// PluginManagerServiceSoap, in a System.ServiceModel ServiceHost with BasicHttpBinding on
// 127.0.0.1, and answers from the settings file and the tables it keeps in memory.
// Usage: mono PluginService.exe [port] [settings file]
// The port defaults to the settings file's port; the settings file to PluginService.config
// next to the program. The service's address is http://127.0.0.1:<port>/PluginManagerService.asmx
using System;
using System.IO;
using System.ServiceModel;

namespace PluginServiceStub
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            string settings = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PluginService.config");
            int port = args.Length > 0 ? int.Parse(args[0]) : Settings.Load(settings).Port;
            var host = Start(settings, port);
            Console.WriteLine("Plugin service stand-in on {0}", host.BaseAddresses[0]);
            System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
            return 0;
        }

        /// <summary>Serves the plugin service from the settings file on 127.0.0.1:port until the host is closed.</summary>
        public static ServiceHost Start(string settingsFile, int port)
        {
            var service = new PluginManagerService(new Store(Settings.Load(settingsFile)));
            var address = new Uri("http://127.0.0.1:" + port + "/PluginManagerService.asmx");
            var host = new ServiceHost(service, address);
            var binding = new BasicHttpBinding { MaxReceivedMessageSize = 16 * 1024 * 1024 };
            binding.ReaderQuotas.MaxStringContentLength = 16 * 1024 * 1024;
            binding.ReaderQuotas.MaxArrayLength = 16 * 1024 * 1024;
            host.AddServiceEndpoint(typeof(PluginWebService.PluginService.PluginManagerServiceSoap), binding, "");
            host.Open();
            return host;
        }
    }
}
