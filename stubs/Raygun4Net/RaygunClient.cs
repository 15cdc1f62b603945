// Stand-in for Mindscape.Raygun4Net (the Raygun crash-reporting service client).
// The service can't be reached here: each report (time, user, tags, custom data, message and
// stack trace) is appended to Raygun.log in the user's application-data folder instead.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Threading.Tasks;
using Mindscape.Raygun4Net.Messages;

namespace Mindscape.Raygun4Net
{
    public partial class RaygunClient
    {
        private static readonly object Gate = new object();
        private readonly string _apiKey;

        public RaygunClient(string apiKey) { _apiKey = apiKey; }

        /// <summary>The user attached to reports that name none of their own.</summary>
        public RaygunIdentifierMessage UserInfo { get; set; }

        /// <summary>The file the reports go to.</summary>
        public static string LogFile =>
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Raygun", "Raygun.log");

        public void Send(Exception exception) => Send(exception, null, null, null);

        public void Send(Exception exception, IList<string> tags, IDictionary userCustomData, RaygunIdentifierMessage userInfo)
        {
            if (exception == null) return;
            var user = userInfo ?? UserInfo;
            var text = new System.Text.StringBuilder();
            text.AppendLine($"--- {DateTime.Now:yyyy-MM-dd HH:mm:ss} {exception.GetType().FullName}");
            if (user != null) text.AppendLine($"User: {user.Identifier} {user.FullName}".TrimEnd());
            if (tags != null && tags.Count > 0) text.AppendLine("Tags: " + string.Join(", ", tags));
            if (userCustomData != null)
                foreach (DictionaryEntry entry in userCustomData) text.AppendLine($"{entry.Key}: {entry.Value}");
            text.AppendLine(exception.ToString());
            lock (Gate)
            {
                Directory.CreateDirectory(Path.GetDirectoryName(LogFile));
                File.AppendAllText(LogFile, text.ToString());
            }
        }

        public void SendInBackground(Exception exception, IList<string> tags, IDictionary userCustomData, RaygunIdentifierMessage userInfo)
        {
            Task.Run(() => Send(exception, tags, userCustomData, userInfo));
        }
    }
}

namespace Mindscape.Raygun4Net.Messages
{
    /// <summary>The user a report is about.</summary>
    public class RaygunIdentifierMessage
    {
        public RaygunIdentifierMessage(string user) { Identifier = user; }
        public string Identifier { get; set; }
        public string FullName { get; set; }
        public string FirstName { get; set; }
        public bool IsAnonymous { get; set; }
    }
}
