// Stand-in for the VelviTia (Capricorn) secure-messaging server's provider directory, which
// can't be had here. It listens on http://127.0.0.1:<port>/ and answers
//   /rest/provider/lookup/byid?ID=<id>                  providers whose StaffID1 or StaffID2 is the id
//   /rest/provider/lookup/byname?FAMILYNAME=<name>      providers whose family name starts with the name
// with {"list":[{"FullName","Address1","StaffID1","StaffID2","givenName","familyName"}...]},
// and with a body starting "ERROR:" for anything else. The providers are read at each request
// from a file, one a line, '|' separated: StaffID1|StaffID2|givenName|familyName|Address1
// (# starts a comment). Usage: VelviTia.exe <port> [providers file]; the file defaults to
// VelviTia/providers.txt in the user's application-data folder.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;

namespace VelviTia
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length < 1 || !int.TryParse(args[0], out var port))
            {
                Console.Error.WriteLine("usage: VelviTia.exe <port> [providers file]");
                return 2;
            }
            var file = args.Length > 1 ? args[1] : Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "VelviTia", "providers.txt");
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            Console.WriteLine("VelviTia stand-in on http://127.0.0.1:" + port + "/ answering from " + file);
            while (true)
            {
                var ctx = listener.GetContext();
                string body;
                try { body = Answer(ctx.Request, file); }
                catch (Exception ex) { body = "ERROR: " + ex.Message; }
                var bytes = Encoding.UTF8.GetBytes(body);
                ctx.Response.ContentType = body.StartsWith("ERROR:") ? "text/plain" : "application/json";
                ctx.Response.ContentLength64 = bytes.Length;
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
                ctx.Response.Close();
            }
        }

        private static string Answer(HttpListenerRequest request, string file)
        {
            var path = request.Url.AbsolutePath.TrimEnd('/').ToLowerInvariant();
            var providers = Read(file);
            IEnumerable<string[]> found;
            if (path == "/rest/provider/lookup/byid")
            {
                var id = request.QueryString["ID"] ?? "";
                found = providers.Where(p => p[0] == id || p[1] == id);
            }
            else if (path == "/rest/provider/lookup/byname")
            {
                var name = request.QueryString["FAMILYNAME"] ?? "";
                if (name.Length == 0) return "ERROR: FAMILYNAME is required";
                found = providers.Where(p => p[3].StartsWith(name, StringComparison.OrdinalIgnoreCase));
            }
            else return "ERROR: unknown request " + request.Url.AbsolutePath;
            return "{\"list\":[" + string.Join(",", found.Select(p =>
                "{" + Field("FullName", (p[2] + " " + p[3]).Trim()) + "," + Field("Address1", p[4]) + "," + Field("StaffID1", p[0]) + "," +
                Field("StaffID2", p[1]) + "," + Field("givenName", p[2]) + "," + Field("familyName", p[3]) + "}")) + "]}";
        }

        private static List<string[]> Read(string file)
        {
            if (!File.Exists(file)) return new List<string[]>();
            return File.ReadAllLines(file).Where(l => l.Trim().Length > 0 && !l.StartsWith("#"))
                .Select(l => { var f = l.Split('|').Select(x => x.Trim()).ToList(); while (f.Count < 5) f.Add(""); return f.ToArray(); }).ToList();
        }

        private static string Field(string name, string value)
        {
            var sb = new StringBuilder("\"" + name + "\":\"");
            foreach (var c in value)
            {
                if (c == '"' || c == '\\') sb.Append('\\').Append(c);
                else if (c < ' ') sb.AppendFormat("\\u{0:x4}", (int)c);
                else sb.Append(c);
            }
            return sb.Append('"').ToString();
        }
    }
}
