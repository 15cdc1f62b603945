// Stand-in for DevExpress.Utils.Guard: the argument check the template editor's command factory calls.
using System;

namespace DevExpress.Utils
{
    public static partial class Guard
    {
        public static void ArgumentNotNull(object value, string name)
        {
            if (value == null) throw new ArgumentNullException(name);
        }
    }
}
