// Stand-in for the vendor's server that common.UniversalServerRequest talks to (common.SERVER_URL),
// for runs and tests on this machine only: an HttpListener on 127.0.0.1, port from the command line.
//   mono vendor-server.exe PORT      then set ZALVENO_SERVER_URL=http://127.0.0.1:PORT/v7/api
// It records every request it gets (GET /recorded lists them, one a line) and answers from that:
//   .../Account/SendStats               -> the string "err100" (what the programs take as success)
//   .../Account/GetMailerSettings       -> MailerSettingsClass: an APIKey for the UserName, and an
//                                          UnsubscribeURL on this server carrying that key
//   /unsubscribe/KEY?email=E&list=L&report=R  the recipient's link: records the request for KEY
//   .../Account/GetUnsubscribeRequests  -> List (Of UnsubscribeRequestClass) recorded for the APIKey header
// Every other request, each licence or account request among them, is refused (403).
using System;
using System.Collections.Generic;
using System.Net;
using System.Text;
using System.Threading;
using common;

namespace VendorServer
{
    public class VendorServer
    {
        private static readonly string[] RecordedHeaders = { "UserName", "StatsType", "Value1", "Value2", "APIKey" };

        private readonly HttpListener listener = new HttpListener();
        private readonly List<string> recorded = new List<string>();
        private readonly Dictionary<string, string> keys = new Dictionary<string, string>();
        private readonly Dictionary<string, List<UnsubscribeRequestClass>> unsubscribed = new Dictionary<string, List<UnsubscribeRequestClass>>();

        public readonly string BaseUrl;

        public VendorServer(int port)
        {
            BaseUrl = "http://127.0.0.1:" + port + "/";
            listener.Prefixes.Add(BaseUrl);
        }

        public static void Main(string[] args)
        {
            var server = new VendorServer(int.Parse(args[0]));
            server.Start();
            Console.WriteLine("vendor-server listening on " + server.BaseUrl);
            Thread.Sleep(Timeout.Infinite);
        }

        public void Start()
        {
            listener.Start();
            new Thread(Serve) { IsBackground = true }.Start();
        }

        public void Stop()
        {
            listener.Close();
        }

        private void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext context;
                try
                {
                    context = listener.GetContext();
                }
                catch (Exception)
                {
                    return;
                }
                try
                {
                    lock (recorded)
                        Handle(context.Request, context.Response);
                }
                catch (Exception ex)
                {
                    Console.WriteLine(ex.Message);
                }
                finally
                {
                    context.Response.Close();
                }
            }
        }

        private void Handle(HttpListenerRequest request, HttpListenerResponse response)
        {
            string path = request.Url.AbsolutePath;
            if (path == "/recorded")
            {
                Reply(response, 200, "text/plain", string.Join("\n", recorded));
                return;
            }

            var line = new StringBuilder(request.HttpMethod + " " + request.Url.PathAndQuery);
            foreach (string name in RecordedHeaders)
                if (request.Headers[name] != null)
                    line.Append(" " + name + "=" + request.Headers[name]);
            recorded.Add(line.ToString());

            if (path.EndsWith("/Account/SendStats"))
            {
                Reply(response, 200, "application/xml", Xml("err100"));
            }
            else if (path.EndsWith("/Account/GetMailerSettings"))
            {
                string user = request.Headers["UserName"] ?? "";
                if (!keys.ContainsKey(user))
                    keys[user] = Guid.NewGuid().ToString("N");
                var settings = new MailerSettingsClass { APIKey = keys[user], UnsubscribeURL = BaseUrl + "unsubscribe/" + keys[user] };
                Reply(response, 200, "application/xml", Xml(settings));
            }
            else if (path.StartsWith("/unsubscribe/"))
            {
                string key = path.Substring("/unsubscribe/".Length);
                string list = request.QueryString["list"] ?? "";
                if (!unsubscribed.ContainsKey(key))
                    unsubscribed[key] = new List<UnsubscribeRequestClass>();
                unsubscribed[key].Add(new UnsubscribeRequestClass
                {
                    Type = list == "" ? UnsubscribeRequestClass.TypeClass.AllLists : UnsubscribeRequestClass.TypeClass.ByListID,
                    Email = request.QueryString["email"],
                    DateTime1 = DateTime.Now,
                    ListID = list,
                    ReportID = request.QueryString["report"],
                });
                Reply(response, 200, "text/html", "<html><body>You have been unsubscribed.</body></html>");
            }
            else if (path.EndsWith("/Account/GetUnsubscribeRequests"))
            {
                List<UnsubscribeRequestClass> items;
                unsubscribed.TryGetValue(request.Headers["APIKey"] ?? "", out items);
                Reply(response, 200, "application/xml", Xml(items ?? new List<UnsubscribeRequestClass>()));
            }
            else
            {
                Reply(response, 403, "text/plain", "refused");
            }
        }

        // The replies are written the way common writes its own XML (DataContractSerializer).
        private static string Xml(object value)
        {
            return Module1.UniversalGetXMLFromObject(ref value, null);
        }

        private static void Reply(HttpListenerResponse response, int status, string contentType, string body)
        {
            byte[] data = Encoding.UTF8.GetBytes(body);
            response.StatusCode = status;
            response.ContentType = contentType + "; charset=utf-8";
            response.ContentLength64 = data.Length;
            response.OutputStream.Write(data, 0, data.Length);
        }
    }
}
