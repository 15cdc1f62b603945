// Stand-in for PerceptiveMCAPI (a wrapper of the MailChimp list API) and the MailChimp
// service behind it, which can't be reached here. Each list's members (email, status and
// merge fields) are kept in MailChimp/<list id>.xml in the user's application-data folder;
// listMembers, listMemberInfo, listBatchSubscribe and listUnsubscribe read and change it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace PerceptiveMCAPI.EnumValues
{
    public enum AccessType { normal, serial, async }
    public enum OutputType { __string, __xml, __json, __php }
    public enum listMembers_status { subscribed, unsubscribed, cleaned, updated }
}

namespace PerceptiveMCAPI.Types
{
    using PerceptiveMCAPI.EnumValues;

    public class Api_Error
    {
        public int code { get; set; }
        public string error { get; set; }
    }

    public abstract class ApiInput<TParms> where TParms : new()
    {
        public bool api_Validate { get; set; }
        public AccessType api_AccessType { get; set; }
        public OutputType api_OutputType { get; set; }
        public bool api_SecureAccess { get; set; }
        public TParms parms { get; } = new TParms();
    }

    public abstract class ApiOutput<TResult> where TResult : new()
    {
        public List<Api_Error> api_ErrorMessages { get; } = new List<Api_Error>();
        public TResult result { get; set; } = new TResult();
    }

    public class ListParms
    {
        public string apikey { get; set; }
        public string id { get; set; }
    }

    public class listMembersParms : ListParms { public listMembers_status status { get; set; } }
    public class listMembersInput : ApiInput<listMembersParms> { }
    public class listMembersResults
    {
        public string email { get; set; }
        public DateTime timestamp { get; set; }
    }
    public class listMembersResult
    {
        public int total { get; set; }
        public List<listMembersResults> data { get; set; } = new List<listMembersResults>();
    }
    public class listMembersOutput : ApiOutput<listMembersResult> { }

    public class listMemberInfoParms : ListParms { public List<string> email_address { get; set; } = new List<string>(); }
    public class listMemberInfoInput : ApiInput<listMemberInfoParms> { }
    public class listMemberInfoResults
    {
        public string email { get; set; }
        public listMembers_status status { get; set; }
        public Dictionary<string, object> merges { get; set; } = new Dictionary<string, object>();
    }
    public class listMemberInfoResult
    {
        public int success { get; set; }
        public int errors { get; set; }
        public List<listMemberInfoResults> data { get; set; } = new List<listMemberInfoResults>();
    }
    public class listMemberInfoOutput : ApiOutput<listMemberInfoResult> { }

    public class listUnsubscribeParms : ListParms
    {
        public string email_address { get; set; }
        public bool delete_member { get; set; }
        public bool send_goodbye { get; set; } = true;
        public bool send_notify { get; set; }
    }
    public class listUnsubscribeInput : ApiInput<listUnsubscribeParms> { }
    public class listUnsubscribeOutput : ApiOutput<listUnsubscribeResult> { }
    public class listUnsubscribeResult { public bool result { get; set; } }

    public class listBatchSubscribeParms : ListParms
    {
        public List<Dictionary<string, object>> batch { get; set; } = new List<Dictionary<string, object>>();
        public bool double_optin { get; set; } = true;
        public bool update_existing { get; set; }
        public bool replace_interests { get; set; } = true;
    }
    public class listBatchSubscribeInput : ApiInput<listBatchSubscribeParms> { }
    public class listBatchSubscribeResult
    {
        public int add_count { get; set; }
        public int update_count { get; set; }
        public int error_count { get; set; }
        public List<Api_Error> errors { get; set; } = new List<Api_Error>();
    }
    public class listBatchSubscribeOutput : ApiOutput<listBatchSubscribeResult> { }
}

namespace PerceptiveMCAPI.Methods
{
    using PerceptiveMCAPI.EnumValues;
    using PerceptiveMCAPI.Types;

    /// <summary>One list's members in its local file.</summary>
    internal class MemberStore
    {
        internal class Member
        {
            public string Email;
            public listMembers_status Status;
            public DateTime Timestamp;
            public Dictionary<string, object> Merges = new Dictionary<string, object>();
        }

        private readonly string _file;
        public List<Member> Members { get; }

        private MemberStore(string listId)
        {
            _file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "MailChimp", listId + ".xml");
            Members = File.Exists(_file)
                ? XElement.Load(_file).Elements("member").Select(m => new Member
                {
                    Email = (string)m.Attribute("email"),
                    Status = (listMembers_status)Enum.Parse(typeof(listMembers_status), (string)m.Attribute("status")),
                    Timestamp = (DateTime)m.Attribute("timestamp"),
                    Merges = m.Elements("merge").ToDictionary(e => (string)e.Attribute("tag"), e => (object)e.Value)
                }).ToList()
                : new List<Member>();
        }

        /// <summary>The store of the list, or null with the service's error when the key or list is missing.</summary>
        public static MemberStore Open(ListParms parms, List<Api_Error> errors)
        {
            // Any key that is not blank is accepted in this stub, while the MailChimp service
            // rejects a key it does not recognise with error 104.
            if (string.IsNullOrWhiteSpace(parms.apikey)) errors.Add(new Api_Error { code = 104, error = "Invalid MailChimp API Key." });
            else if (string.IsNullOrWhiteSpace(parms.id) || parms.id.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) errors.Add(new Api_Error { code = 200, error = "Invalid MailChimp List ID: " + parms.id });
            else return new MemberStore(parms.id);
            return null;
        }

        public Member Find(string email) => Members.FirstOrDefault(m => string.Equals(m.Email, email, StringComparison.OrdinalIgnoreCase));

        public void Save()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(_file));
            new XElement("list", Members.Select(m => new XElement("member",
                new XAttribute("email", m.Email), new XAttribute("status", m.Status), new XAttribute("timestamp", m.Timestamp),
                m.Merges.Select(p => new XElement("merge", new XAttribute("tag", p.Key), Convert.ToString(p.Value)))))).Save(_file);
        }
    }

    /// <summary>The members of a list with a given status.</summary>
    public class listMembers
    {
        private readonly listMembersInput _input;
        public listMembers(listMembersInput input) { _input = input; }

        public listMembersOutput Execute()
        {
            var output = new listMembersOutput();
            var store = MemberStore.Open(_input.parms, output.api_ErrorMessages);
            if (store == null) return output;
            output.result.data = store.Members.Where(m => m.Status == _input.parms.status)
                .Select(m => new listMembersResults { email = m.Email, timestamp = m.Timestamp }).ToList();
            output.result.total = output.result.data.Count;
            return output;
        }
    }

    /// <summary>Status and merge fields of the members named by email_address.</summary>
    public class listMemberInfo
    {
        private readonly listMemberInfoInput _input;
        public listMemberInfo(listMemberInfoInput input) { _input = input; }

        public listMemberInfoOutput Execute()
        {
            var output = new listMemberInfoOutput();
            var store = MemberStore.Open(_input.parms, output.api_ErrorMessages);
            if (store == null) return output;
            foreach (var email in _input.parms.email_address)
            {
                var m = store.Find(email);
                if (m == null)
                {
                    output.result.errors++;
                    output.api_ErrorMessages.Add(new Api_Error { code = 232, error = "There is no record of \"" + email + "\" in the database" });
                    continue;
                }
                output.result.success++;
                output.result.data.Add(new listMemberInfoResults { email = m.Email, status = m.Status, merges = new Dictionary<string, object>(m.Merges) });
            }
            return output;
        }
    }

    /// <summary>Adds new members (subscribed) and, with update_existing, updates the merge fields of known ones; NEW-EMAIL changes a member's address.</summary>
    public class listBatchSubscribe
    {
        private readonly listBatchSubscribeInput _input;
        public listBatchSubscribe(listBatchSubscribeInput input) { _input = input; }

        public listBatchSubscribeOutput Execute()
        {
            var output = new listBatchSubscribeOutput();
            var store = MemberStore.Open(_input.parms, output.api_ErrorMessages);
            if (store == null) return output;
            foreach (var merges in _input.parms.batch)
            {
                var email = merges.TryGetValue("EMAIL", out var e) ? Convert.ToString(e) : null;
                if (string.IsNullOrWhiteSpace(email) || !email.Contains("@"))
                {
                    output.result.error_count++;
                    output.result.errors.Add(new Api_Error { code = 502, error = "Invalid Email Address: " + email });
                    continue;
                }
                var member = store.Find(email);
                if (member != null && !_input.parms.update_existing)
                {
                    output.result.error_count++;
                    output.result.errors.Add(new Api_Error { code = 214, error = email + " is already subscribed to list" });
                    continue;
                }
                if (member == null)
                {
                    // New members are stored as subscribed straight away in this stub, whatever
                    // double_optin says. With double_optin set, MailChimp instead sends a
                    // confirmation email and subscribes the address only once it is confirmed.
                    member = new MemberStore.Member { Email = email, Status = listMembers_status.subscribed };
                    store.Members.Add(member);
                    output.result.add_count++;
                }
                else output.result.update_count++;
                foreach (var p in merges.Where(p => p.Key != "EMAIL" && p.Key != "NEW-EMAIL")) member.Merges[p.Key] = Convert.ToString(p.Value);
                member.Email = merges.TryGetValue("NEW-EMAIL", out var n) && !string.IsNullOrWhiteSpace(Convert.ToString(n)) ? Convert.ToString(n) : email;
                member.Merges["EMAIL"] = member.Email;
                member.Timestamp = DateTime.Now;
            }
            store.Save();
            return output;
        }
    }

    /// <summary>Marks the member unsubscribed (or removes it with delete_member).</summary>
    public class listUnsubscribe
    {
        private readonly listUnsubscribeInput _input;
        public listUnsubscribe(listUnsubscribeInput input) { _input = input; }

        public listUnsubscribeOutput Execute()
        {
            var output = new listUnsubscribeOutput();
            var store = MemberStore.Open(_input.parms, output.api_ErrorMessages);
            if (store == null) return output;
            var m = store.Find(_input.parms.email_address);
            if (m == null)
            {
                output.api_ErrorMessages.Add(new Api_Error { code = 232, error = "There is no record of \"" + _input.parms.email_address + "\" in the database" });
                return output;
            }
            // No goodbye or notification email is sent here, whatever send_goodbye and send_notify
            // say. MailChimp sends these emails when those flags are set.
            if (_input.parms.delete_member) store.Members.Remove(m);
            else { m.Status = listMembers_status.unsubscribed; m.Timestamp = DateTime.Now; }
            store.Save();
            output.result.result = true;
            return output;
        }
    }
}
