// Stand-in for DevExpress Reporting's layout loading: reads a report layout (.repx) in the XML layout format —
// bands, controls, table rows and cells, bindings, summaries, parameters and report properties — into the report.
// Controls and parameters whose names the report already has are updated in place, so the report's fields stay valid.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Xml.Linq;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.UI
{
    public partial class XtraReport
    {
        /// <summary>
        /// Loads a layout by handing the XML to LayoutReader. LayoutReader first collects the
        /// report's named controls so that matching elements reuse those objects, then empties and
        /// refills the bands, and adds or updates parameters by name. Attributes become properties
        /// through reflection, and values that cannot be converted are skipped. The page list is
        /// reset afterward.
        /// </summary>
        public void LoadLayout(string fileName)
        {
            using (var fs = File.OpenRead(fileName)) LoadLayout(fs);
        }

        public void LoadLayout(Stream stream)
        {
            XDocument doc;
            // Only the XML layout format is read here; a layout in the CodeDOM format, which
            // DevExpress also loads, ends in InvalidOperationException in this stub.
            try { doc = XDocument.Load(stream); }
            catch (System.Xml.XmlException ex) { throw new InvalidOperationException("The report layout is not in the XML layout format.", ex); }
            new LayoutReader(this).Read(doc.Root);
            PrintingSystem.SetPages(new XtraPrinting.PageList());
        }

        public void LoadLayoutFromXml(string fileName) { LoadLayout(fileName); }
        public void LoadLayoutFromXml(Stream stream) { LoadLayout(stream); }
    }

    internal sealed class LayoutReader
    {
        readonly XtraReport _report;
        readonly Dictionary<string, XRControl> _existing;

        public LayoutReader(XtraReport report)
        {
            _report = report;
            _existing = report.AllControls().Where(c => !string.IsNullOrEmpty(c.Name)).GroupBy(c => c.Name).ToDictionary(g => g.Key, g => g.First());
        }

        public void Read(XElement root)
        {
            SetProperties(_report, root);
            var bands = root.Element("Bands");
            if (bands != null)
            {
                foreach (var b in _report.Bands.ToList()) _report.Bands.Remove(b);
                foreach (var item in bands.Elements()) { var band = Create(item) as Band; if (band != null) _report.Bands.Add(band); }
            }
            var parameters = root.Element("Parameters");
            if (parameters != null)
                foreach (var item in parameters.Elements())
                {
                    string name = (string)item.Attribute("Name");
                    var p = _report.Parameters[name];
                    if (p == null) { p = new Parameter { Name = name }; _report.Parameters.Add(p); }
                    SetProperties(p, item);
                }
        }

        XRControl Create(XElement e)
        {
            string typeName = ((string)e.Attribute("ControlType") ?? string.Empty).Split(',')[0].Trim();
            typeName = typeName.Substring(typeName.LastIndexOf('.') + 1);
            string name = (string)e.Attribute("Name");
            XRControl c;
            Type type = typeof(XRControl).Assembly.GetType("DevExpress.XtraReports.UI." + typeName);
            if (name != null && _existing.TryGetValue(name, out c) && (type == null || type.IsInstanceOfType(c)))
            {
                c.Parent?.Controls.Remove(c);
                c.Controls.Clear();
                c.DataBindings.Clear();
            }
            else
            {
                if (type == null || !typeof(XRControl).IsAssignableFrom(type)) return null;
                c = (XRControl)Activator.CreateInstance(type);
            }
            SetProperties(c, e);
            foreach (var group in new[] { "Controls", "Rows", "Cells", "Bands" })
            {
                var g = e.Element(group);
                if (g == null) continue;
                foreach (var item in g.Elements()) { var child = Create(item); if (child != null) c.Controls.Add(child); }
            }
            var bindings = e.Element("DataBindings");
            if (bindings != null)
                foreach (var b in bindings.Elements())
                    c.DataBindings.Add(new XRBinding((string)b.Attribute("PropertyName") ?? "Text", null, (string)b.Attribute("DataMember"), (string)b.Attribute("FormatString")));
            var expressions = e.Element("ExpressionBindings");
            if (expressions != null)
                foreach (var b in expressions.Elements())
                {
                    string expr = ((string)b.Attribute("Expression") ?? string.Empty).Trim();
                    // Only an expression that is a single bracketed field, such as [Price],
                    // becomes a binding; every other expression is dropped, whereas DevExpress
                    // evaluates full expressions.
                    if (expr.StartsWith("[") && expr.EndsWith("]") && expr.IndexOf('[', 1) < 0)
                        c.DataBindings.Add(new XRBinding((string)b.Attribute("PropertyName") ?? "Text", null, expr.Substring(1, expr.Length - 2), null));
                }
            var summary = e.Element("Summary");
            var label = c as XRLabel;
            if (summary != null && label != null) { label.Summary = new XRSummary(); SetProperties(label.Summary, summary); }
            return c;
        }

        static void SetProperties(object target, XElement e)
        {
            foreach (var a in e.Attributes())
            {
                string n = a.Name.LocalName;
                if (n == "Ref" || n == "ControlType" || n == "SerializerVersion") continue;
                var p = target.GetType().GetProperty(n, BindingFlags.Public | BindingFlags.Instance);
                if (p == null || !p.CanWrite) continue;
                object v;
                if (TryConvert(a.Value, p.PropertyType, out v)) p.SetValue(target, v, null);
            }
        }

        static bool TryConvert(string s, Type t, out object value)
        {
            value = null;
            try
            {
                if (t == typeof(string) || t == typeof(object)) { value = s; return true; }
                if (t == typeof(Type)) { value = Type.GetType(s, false); return value != null; }
                if (t == typeof(float)) { value = float.Parse(s, CultureInfo.InvariantCulture); return true; }
                if (t == typeof(double)) { value = double.Parse(s, CultureInfo.InvariantCulture); return true; }
                if (t.IsEnum) { value = Enum.Parse(t, s.Replace(" ", "").Replace("|", ","), true); return true; }
                var parts = s.Split(',').Select(x => x.Trim()).ToArray();
                if (t == typeof(System.Drawing.SizeF) && parts.Length == 2) { value = new System.Drawing.SizeF(F(parts[0]), F(parts[1])); return true; }
                if (t == typeof(DevExpress.Utils.PointFloat) && parts.Length == 2) { value = new DevExpress.Utils.PointFloat(F(parts[0]), F(parts[1])); return true; }
                if (t == typeof(System.Drawing.Printing.Margins) && parts.Length == 4) { value = new System.Drawing.Printing.Margins((int)F(parts[0]), (int)F(parts[1]), (int)F(parts[2]), (int)F(parts[3])); return true; }
                if (t == typeof(XtraPrinting.PaddingInfo) && parts.Length >= 4) { value = new XtraPrinting.PaddingInfo((int)F(parts[0]), (int)F(parts[1]), (int)F(parts[2]), (int)F(parts[3])); return true; }
                var conv = TypeDescriptor.GetConverter(t);
                if (conv != null && conv.CanConvertFrom(typeof(string))) { value = conv.ConvertFromInvariantString(s); return true; }
            }
            catch (Exception) { }
            return false;
        }

        static float F(string s) { return float.Parse(s, CultureInfo.InvariantCulture); }
    }
}
