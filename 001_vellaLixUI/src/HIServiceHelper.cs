using System;

namespace vellaLix.UI
{
    /// <summary>
    /// Class that provides static helper methods for the HI Service
    /// </summary>
    class HIServiceHelper
    {
        private static int _maxNameLength = MPHIServiceDefaultSettings.Instance().MaxLengthClientName;
        /// <summary>
        /// Truncates to the configured maximum length. For example, with a maximum of 10,
        /// "Christopher" becomes "Christophe". Throws on a null name.
        /// </summary>
        public static string FormatName(string name)
        {
            return name.Substring(0, Math.Min(name.Length, _maxNameLength));
        }
    }
}
