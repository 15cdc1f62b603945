// Stand-in for Mindscape.Raygun4Net.RaygunClient: a report with no tags or custom data, sent without waiting.
using System;

namespace Mindscape.Raygun4Net
{
    public partial class RaygunClient
    {
        public void SendInBackground(Exception exception) => SendInBackground(exception, null, null, null);
    }
}
