// Stand-in for the scheduler's page setup form: picks the print style, its date range, the grouping and the resources
// to print. Its controls carry the names the program looks up (xtraTabControl, tabPageResources, cbgroupby,
// chkUseActiveViewGroupType, lblgroupby).
using System;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraScheduler.Printing;
using DevExpress.XtraTab;

namespace DevExpress.XtraScheduler.Forms
{
    public partial class PageSetupForm : XtraForm
    {
        readonly SchedulerControl control;
        readonly ComboBox styles = new ComboBox { Name = "cbPrintStyle", Left = 100, Top = 12, Width = 220, DropDownStyle = ComboBoxStyle.DropDownList };
        readonly DateTimePicker rangeStart = new DateTimePicker { Name = "edtStartDate", Left = 100, Top = 44, Width = 120, Format = DateTimePickerFormat.Short };
        readonly DateTimePicker rangeEnd = new DateTimePicker { Name = "edtEndDate", Left = 100, Top = 76, Width = 120, Format = DateTimePickerFormat.Short };
        readonly ImageComboBoxEdit groupBy = new ImageComboBoxEdit { Name = "cbgroupby", Left = 100, Top = 12, Width = 200 };
        readonly CheckEdit useViewGrouping = new CheckEdit { Name = "chkUseActiveViewGroupType", Left = 8, Top = 44, Width = 300 };
        readonly CheckedListBox resources = new CheckedListBox { Name = "lbResources", Left = 8, Top = 76, Width = 300, Height = 140, CheckOnClick = true };

        public PageSetupForm(SchedulerControl control)
        {
            this.control = control;
            Text = "Page Setup";
            Width = 360; Height = 340;
            StartPosition = FormStartPosition.CenterParent;
            var tabs = new XtraTabControl { Name = "xtraTabControl", Left = 4, Top = 4, Width = 336, Height = 260 };
            var format = new XtraTabPage { Name = "tabPageFormat", Text = "Format" };
            var page = new XtraTabPage { Name = "tabPageResources", Text = "Resources" };
            tabs.TabPages.Add(format);
            tabs.TabPages.Add(page);
            Controls.Add(tabs);

            format.Controls.Add(new Label { Text = "Print style:", Left = 8, Top = 14, Width = 90 });
            format.Controls.Add(new Label { Text = "Start:", Left = 8, Top = 46, Width = 90 });
            format.Controls.Add(new Label { Text = "End:", Left = 8, Top = 78, Width = 90 });
            format.Controls.AddRange(new Control[] { styles, rangeStart, rangeEnd });

            var panel = new Panel { Name = "resourcesPanel", Dock = DockStyle.Fill };
            panel.Controls.Add(new LabelControl { Name = "lblgroupby", Text = "Group by:", Left = 8, Top = 14, Width = 90 });
            groupBy.Properties.Items.Add(new ImageComboBoxItem("None", "None"));
            groupBy.Properties.Items.Add(new ImageComboBoxItem("Dates", "Dates"));
            groupBy.Properties.Items.Add(new ImageComboBoxItem("Resources", "Resources"));
            useViewGrouping.Text = "Use the active view's resource grouping";
            panel.Controls.AddRange(new Control[] { groupBy, useViewGrouping, resources });
            page.Controls.Add(panel);

            var ok = new Button { Text = "OK", Left = 176, Top = 272, DialogResult = DialogResult.OK };
            var cancel = new Button { Text = "Cancel", Left = 260, Top = 272, DialogResult = DialogResult.Cancel };
            Controls.Add(ok); Controls.Add(cancel);
            AcceptButton = ok; CancelButton = cancel;

            foreach (var s in control.PrintStyles) styles.Items.Add(s);
            var active = control.ActivePrintStyle ?? control.PrintStyles.FirstOrDefault();
            if (active != null) styles.SelectedItem = active;
            styles.SelectedIndexChanged += (s, e) => ShowStyle(styles.SelectedItem as SchedulerPrintStyle);
            ShowStyle(active);
            foreach (var r in control.ActiveView.GetFilteredResources()) resources.Items.Add(r, true);
            ok.Click += (s, e) => Apply();
        }

        void ShowStyle(SchedulerPrintStyle style)
        {
            if (style == null) return;
            rangeStart.Value = style.UseDefaultRange ? control.VisibleInterval.Start.Date : style.StartRangeDate.Date;
            rangeEnd.Value = style.UseDefaultRange ? control.VisibleInterval.End.Date.AddDays(-1) : style.EndRangeDate.Date;
            groupBy.EditValue = style.GroupType == SchedulerGroupType.Resource ? "Resources" : style.GroupType == SchedulerGroupType.Date ? "Dates" : "None";
            useViewGrouping.Checked = style.UseActiveViewGroupType;
        }

        void Apply()
        {
            var style = styles.SelectedItem as SchedulerPrintStyle;
            if (style == null) return;
            style.UseDefaultRange = false;
            style.StartRangeDate = rangeStart.Value.Date;
            style.EndRangeDate = rangeEnd.Value.Date < rangeStart.Value.Date ? rangeStart.Value.Date : rangeEnd.Value.Date;
            var g = Convert.ToString(groupBy.EditValue);
            style.GroupType = g == "Resources" ? SchedulerGroupType.Resource : g == "Dates" ? SchedulerGroupType.Date : SchedulerGroupType.None;
            style.UseActiveViewGroupType = useViewGrouping.Checked;
            style.PrintResources = resources.CheckedItems.Cast<Resource>().ToList();
            control.ActivePrintStyle = style;
        }
    }
}
