/*
 * Keeps the state the form's event handlers share: grid layouts saved before the stored layouts
 * load, the presenter that supplies and fixes data, the registry keys for layouts, and the warning
 * flyout.
 */
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
	public partial class MedicareAuthGroups : DevExpress.XtraEditors.XtraForm, IMedicareAuthGroups, IReport
	{
		/// <summary>
		/// This is captured on load, before the registry layout is applied. LayoutUpgrade rewinds
		/// it to position 0 and restores from it.
		/// </summary>
		MemoryStream _defaultClaimingLayout;
		MemoryStream _defaultPelvaRioLayout;
		MedicareAuthGroupsPresenter presenter;
		/// <summary>
		/// The form reads this key on load and writes it on closing.
		/// </summary>
		const string regKeyClaimingAuthGroupsReport = @"Software\symeLin\vellaLix\layouts\ClaimingAuthGroupsReportLayout";
		const string regKeyMPAuthGroupsReport = @"Software\symeLin\vellaLix\layouts\MPAuthGroupsReportLayout";
		ReportFlyoutWarning _fp;
	}
}
