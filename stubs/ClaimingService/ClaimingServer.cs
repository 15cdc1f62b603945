// Stand-in for the Medicare/DVA online claiming web service (api.claiming.com.au), which can't be
// had here. A small HTTP server on 127.0.0.1 that PelvaRio reaches through its ClaimingBaseURL
// setting (http://127.0.0.1:<port>/{0}/). It accepts claims (POST {v}/claim), answers their
// status (GET {v}/claim/{id}), moves them on when asked to simulate processing and payment, and
// verifies patients (POST {v}/verify) against the claims it has received. Run it as a program
// (ClaimingService.exe <port>) or start it in-process with new ClaimingServer(port).Start().
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using Newtonsoft.Json.Linq;

namespace ClaimingService
{
    public class ClaimingServer : IDisposable
    {
        private readonly HttpListener _listener = new HttpListener();
        private readonly Dictionary<int, JObject> _claims = new Dictionary<int, JObject>();
        private readonly object _gate = new object();
        private int _nextClaimId = 1000;
        private int _nextPaymentRun = 1;
        private Thread _thread;

        public ClaimingServer(int port) { Port = port; _listener.Prefixes.Add($"http://127.0.0.1:{port}/"); }

        public int Port { get; }

        /// <summary>The address to give PelvaRio (ClaimingBaseURL), with {0} for the API version.</summary>
        public string BaseUrl => $"http://127.0.0.1:{Port}/{{0}}/";

        public static void Main(string[] args)
        {
            var server = new ClaimingServer(args.Length > 0 ? int.Parse(args[0]) : 8089);
            server.Start();
            Console.WriteLine("Claiming service stand-in listening on " + server.BaseUrl);
            Thread.Sleep(Timeout.Infinite);
        }

        public void Start()
        {
            _listener.Start();
            _thread = new Thread(Serve) { IsBackground = true };
            _thread.Start();
        }

        public void Dispose() { try { _listener.Stop(); _listener.Close(); } catch (ObjectDisposedException) { } }

        private void Serve()
        {
            while (_listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = _listener.GetContext(); } catch (Exception) { return; }
                int code = 200; string body;
                try
                {
                    string text;
                    using (var r = new StreamReader(ctx.Request.InputStream, Encoding.UTF8)) text = r.ReadToEnd();
                    lock (_gate) body = Answer(ctx.Request.HttpMethod, ctx.Request.Url, text, out code);
                }
                catch (Exception ex) { code = 400; body = Error("400", ex.Message); }
                var bytes = Encoding.UTF8.GetBytes(body);
                ctx.Response.StatusCode = code;
                ctx.Response.ContentType = "application/json";
                ctx.Response.ContentLength64 = bytes.Length;
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
                ctx.Response.Close();
            }
        }

        private string Answer(string method, Uri url, string body, out int code)
        {
            code = 200;
            var parts = url.AbsolutePath.Trim('/').Split('/').Skip(1).ToArray(); // drop the API version
            var query = System.Web.HttpUtility.ParseQueryString(url.Query);
            if (method == "POST" && parts.Length == 1 && parts[0] == "claim") return Lodge(JObject.Parse(body), query["auth_group"], out code);
            if (method == "GET" && parts.Length == 2 && parts[0] == "claim") return Find(parts[1], query["auth_group"], out code)?.ToString() ?? NotFound(parts[1], out code);
            if (method == "POST" && parts.Length == 4 && parts[0] == "claim" && parts[2] == "simulate" && parts[3] == "processing")
            {
                var claim = Find(parts[1], query["auth_group"], out code);
                if (claim == null) return NotFound(parts[1], out code);
                Process(claim);
                return claim.ToString();
            }
            if (method == "POST" && parts.Length == 2 && parts[0] == "payment" && parts[1] == "simulate")
            {
                var run = "PR" + (_nextPaymentRun++).ToString("0000");
                var paid = new JArray();
                foreach (var id in (query["claims"] ?? "").Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries))
                {
                    var claim = Find(id.Trim(), query["auth_group"], out code);
                    if (claim == null) return NotFound(id, out code);
                    if ((string)claim["paymentRun"] != null && query["allow_duplicate"] != "true")
                        return Error("409", $"Claim {id} has already been paid in {claim["paymentRun"]}", out code);
                    if ((string)claim["status"] != "PROCESSED" && (string)claim["status"] != "COMPLETE") Process(claim);
                    claim["paymentRun"] = run;
                    claim["status"] = "COMPLETE";
                    paid.Add(claim["claimId"]);
                }
                return new JObject { ["paymentRun"] = run, ["claims"] = paid }.ToString();
            }
            if (method == "POST" && parts.Length == 1 && parts[0] == "verify") return Verify(JObject.Parse(body));
            return Error("404", $"No such request: {method} {url.AbsolutePath}", out code);
        }

        /// <summary>Checks the claim's required fields; lodges it when they are all there.</summary>
        private string Lodge(JObject claim, string authGroup, out int code)
        {
            code = 200;
            var errors = new JArray();
            void Need(string path, string message) { if (string.IsNullOrWhiteSpace((string)claim.SelectToken(path))) errors.Add(new JObject { ["field"] = path, ["message"] = message }); }
            if (string.IsNullOrEmpty(authGroup) || authGroup == "0") errors.Add(new JObject { ["field"] = "auth_group", ["message"] = "An auth group is required" });
            Need("type", "The claim type is required");
            Need("patient.dateOfBirth", "The patient's date of birth is required");
            Need("patient.name.family", "The patient's family name is required");
            Need("provider.servicing", "The servicing provider is required");
            var type = (string)claim["type"];
            if (type == "Medicare" || type == "BulkBill") { Need("patient.medicare.number", "The Medicare card number is required"); Need("patient.medicare.ref", "The Medicare card reference is required"); }
            if (type == "DVA" || type == "VAA") Need("patient.dva.number", "The DVA file number is required");
            var items = claim["items"] as JArray;
            if (items == null || items.Count == 0) errors.Add(new JObject { ["field"] = "items", ["message"] = "At least one item is required" });
            else for (int i = 0; i < items.Count; i++)
            {
                if (string.IsNullOrWhiteSpace((string)items[i]["itemNumber"])) errors.Add(new JObject { ["field"] = $"items[{i}].itemNumber", ["message"] = "The item number is required" });
                if (string.IsNullOrWhiteSpace((string)items[i]["date"])) errors.Add(new JObject { ["field"] = $"items[{i}].date", ["message"] = "The date of service is required" });
            }
            if (errors.Count > 0) return new JObject { ["status"] = "INVALID", ["message"] = "The claim was not accepted", ["errors"] = errors }.ToString();

            var id = _nextClaimId++;
            claim["claimId"] = id;
            claim["authGroup"] = authGroup;
            claim["transactionId"] = "TX" + id.ToString("000000");
            claim["status"] = "SUBMITTED";
            claim["message"] = $"Claim {id} received with {items.Count} item(s)";
            claim["timeSubmitted"] = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss");
            claim["timeReceived"] = claim["timeSubmitted"];
            _claims[id] = claim;
            return claim.ToString();
        }

        /// <summary>Assesses a lodged claim: each item's charge is paid as its benefit.</summary>
        private static void Process(JObject claim)
        {
            // Each item's benefit is set to its whole charge amount, or 0 when it has none, with
            // assessor DVA for DVA and VAA claims and MEDICARE for all other types. The real
            // service has Medicare or DVA assess the benefit from the item's scheduled fee rather
            // than repeating the charge.
            foreach (JObject item in claim["items"])
                item["benefit"] = new JArray(new JObject { ["assessor"] = (string)claim["type"] == "DVA" || (string)claim["type"] == "VAA" ? "DVA" : "MEDICARE", ["benefitPaid"] = (decimal?)item["chargeAmount"] ?? 0m });
            claim["status"] = "PROCESSED";
            claim["message"] = "Claim processed";
        }

        private JObject Find(string id, string authGroup, out int code)
        {
            code = 200;
            return int.TryParse(id, out var n) && _claims.TryGetValue(n, out var claim) && (string)claim["authGroup"] == authGroup ? claim : null;
        }

        /// <summary>Answers a patient verification from the patient details of the claims received.</summary>
        private string Verify(JObject opv)
        {
            var type = (string)opv["type"];
            var dva = type == "Verify:DVA";
            var number = (string)opv.SelectToken(dva ? "patient.dva.number" : "patient.medicare.number");
            // A patient counts as known when any lodged claim carries the same card or file
            // number, and the patient details of the last such claim are sent back. The request's
            // card reference, name and date of birth are not compared, whereas the real
            // verification checks the patient against Medicare or DVA records.
            var known = _claims.Values.Select(c => c["patient"] as JObject)
                .LastOrDefault(p => p != null && (string)p.SelectToken(dva ? "dva.number" : "medicare.number") == number);
            var status = new JObject { ["medicare"] = new JObject(), ["dva"] = new JObject() };
            var which = (JObject)status[dva ? "dva" : "medicare"];
            if (known == null)
            {
                which["code"] = 9633;
                which["message"] = "No patient with this card number is known to the service.";
                return new JObject { ["type"] = type, ["status"] = status, ["patient"] = opv["patient"] }.ToString();
            }
            which["code"] = 0;
            which["message"] = "Patient is eligible.";
            return new JObject { ["type"] = type, ["status"] = status, ["patient"] = known.DeepClone(), ["transmissionId"] = Guid.NewGuid().ToString("N") }.ToString();
        }

        private static string NotFound(string id, out int code) => Error("404", $"Claim {id} not found", out code);
        private static string Error(string c, string message, out int code) { code = int.Parse(c); return Error(c, message); }
        private static string Error(string c, string message) => new JObject { ["code"] = c, ["error"] = message }.ToString();
    }
}
