// Stand-in for DevExpress.Utils.FormatInfo / FormatType: formats values with .NET format strings.
using System;

namespace DevExpress.Utils
{
    public enum FormatType { None, Numeric, DateTime, Custom }

    public partial class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
        public IFormatProvider Format { get; set; }

        public bool IsEmpty { get { return FormatType == FormatType.None && string.IsNullOrEmpty(FormatString); } }

        public virtual string GetDisplayText(object val)
        {
            if (val == null || val is DBNull) return "";
            if (string.IsNullOrEmpty(FormatString) || FormatType == FormatType.None) return Convert.ToString(val);
            string fmt = FormatString.Contains("{") ? FormatString : "{0:" + FormatString + "}";
            try { return string.Format(Format, fmt, val); } catch (FormatException) { return Convert.ToString(val); }
        }

        public void Assign(FormatInfo info)
        {
            if (info == null) return;
            FormatType = info.FormatType; FormatString = info.FormatString; Format = info.Format;
        }

        public void Reset() { FormatType = FormatType.None; FormatString = ""; Format = null; }
    }
}
