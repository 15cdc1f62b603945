// Stand-in for DevExpress Reporting's parameter request: look-up settings of a parameter and the plain parameters form
// shown before a report with visible parameters is built (when RequestParameters is on), with its events.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.Parameters
{
    public abstract partial class LookUpSettings { }

    /// <summary>Values offered from a list: each item's ValueMember is the value, DisplayMember its text.</summary>
    public partial class DynamicListLookUpSettings : LookUpSettings
    {
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public string DisplayMember { get; set; }
        public string ValueMember { get; set; }
    }

    public partial class Parameter
    {
        public LookUpSettings LookUpSettings { get; set; }
    }

    public partial class ParameterInfo
    {
        internal ParameterInfo(Parameter parameter) { Parameter = parameter; }
        public Parameter Parameter { get; private set; }
    }

    public partial class ParametersRequestEventArgs : EventArgs
    {
        public ParametersRequestEventArgs(ParameterInfo[] parametersInformation) { ParametersInformation = parametersInformation; }
        public ParameterInfo[] ParametersInformation { get; private set; }
    }
    public delegate void ParametersRequestEventHandler(object sender, ParametersRequestEventArgs e);
}

namespace DevExpress.XtraReports.UI
{
    public partial class XtraReport
    {
        public event ParametersRequestEventHandler ParametersRequestBeforeShow;
        public event ParametersRequestEventHandler ParametersRequestSubmit;

        /// <summary>Asks for the visible parameters (once per document) and raises ParametersRequestSubmit; False when cancelled.</summary>
        internal bool RequestParametersIfNeeded()
        {
            var visible = Parameters.Where(p => p.Visible).ToArray();
            if (!RequestParameters || visible.Length == 0) return true;
            var e = new ParametersRequestEventArgs(visible.Select(p => new ParameterInfo(p)).ToArray());
            ParametersRequestBeforeShow?.Invoke(this, e);
            // Each build asks for the parameters here in a modal form, so a print or export that
            // builds the document asks too. DevExpress asks in the preview's parameters panel
            // instead.
            using (var form = new ParametersForm(visible))
                if (form.ShowDialog() != DialogResult.OK) return false;
            ParametersRequestSubmit?.Invoke(this, e);
            return true;
        }

        sealed class ParametersForm : Form
        {
            public ParametersForm(Parameter[] parameters)
            {
                Text = "Parameters"; Width = 420; StartPosition = FormStartPosition.CenterScreen;
                var panel = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 2, AutoScroll = true };
                var commits = new System.Collections.Generic.List<Action>();
                foreach (var p in parameters)
                {
                    panel.Controls.Add(new Label { Text = p.Description ?? p.Name, AutoSize = true });
                    // Only dynamic list settings give a pick list here, and other look-up settings
                    // get the date or text editor. DevExpress offers their values as a list.
                    var look = p.LookUpSettings as DynamicListLookUpSettings;
                    if (look != null)
                    {
                        var list = new CheckedListBox { Height = 120, Width = 220, CheckOnClick = true };
                        // DataMember is not used, so DataSource itself must be the list.
                        // DevExpress takes that member within the source.
                        var items = (look.DataSource as IEnumerable ?? new object[0]).Cast<object>().ToList();
                        Func<object, string, object> read = (o, m) => string.IsNullOrEmpty(m) ? o : TypeDescriptor.GetProperties(o).Find(m, true)?.GetValue(o);
                        foreach (var o in items) list.Items.Add(new ListItem(read(o, look.DisplayMember), read(o, look.ValueMember)));
                        var selected = (p.Value as IEnumerable)?.Cast<object>().ToList() ?? (p.Value != null ? new System.Collections.Generic.List<object> { p.Value } : new System.Collections.Generic.List<object>());
                        for (int i = 0; i < list.Items.Count; i++) if (selected.Contains(((ListItem)list.Items[i]).Value)) list.SetItemChecked(i, true);
                        panel.Controls.Add(list);
                        commits.Add(() =>
                        {
                            var values = list.CheckedItems.Cast<ListItem>().Select(x => x.Value).ToList();
                            // A single-value parameter takes the first checked item here.
                            // DevExpress lets only one value be chosen.
                            if (p.MultiValue) { var arr = Array.CreateInstance(p.Type ?? typeof(object), values.Count); for (int i = 0; i < values.Count; i++) arr.SetValue(Convert.ChangeType(values[i], p.Type ?? typeof(object)), i); p.Value = arr; }
                            else p.Value = values.FirstOrDefault();
                        });
                    }
                    else if (p.Type == typeof(DateTime))
                    {
                        var dt = new DateTimePicker { Value = p.Value is DateTime ? (DateTime)p.Value : DateTime.Today };
                        panel.Controls.Add(dt);
                        commits.Add(() => p.Value = dt.Value.Date);
                    }
                    else
                    {
                        var tb = new TextBox { Text = Convert.ToString(p.Value), Width = 220 };
                        panel.Controls.Add(tb);
                        commits.Add(() => p.Value = p.Type != null && p.Type != typeof(string) ? Convert.ChangeType(tb.Text, p.Type) : tb.Text);
                    }
                }
                var bar = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 34, FlowDirection = FlowDirection.RightToLeft };
                var ok = new Button { Text = "Submit" };
                ok.Click += (s, e) => { foreach (var c in commits) c(); DialogResult = DialogResult.OK; };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
                bar.Controls.Add(cancel); bar.Controls.Add(ok);
                Controls.Add(panel); Controls.Add(bar);
                AcceptButton = ok; CancelButton = cancel;
            }

            sealed class ListItem
            {
                public ListItem(object text, object value) { Text = Convert.ToString(text); Value = value; }
                public string Text { get; private set; }
                public object Value { get; private set; }
                public override string ToString() { return Text; }
            }
        }
    }
}
