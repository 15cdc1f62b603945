using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout;
using System;
using System.Runtime.CompilerServices;
using DevExpress.Utils;
using DevExpress.XtraGrid.Views.Grid;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Base;
namespace vellaLix.UI
{
	public partial class MedicareClaimReport : DevExpress.XtraEditors.XtraForm
	{
		internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
		{
			get
			{
				return _LayoutControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControl1 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
		{
			get
			{
				return _LayoutControlGroup1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlGroup1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnExcel
		{
			get
			{
				return _btnExcel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnExcel_Click;
				if (_btnExcel != null)
				{
					_btnExcel.Click -= obj;
				}
				_btnExcel = value;
				if (_btnExcel != null)
				{
					_btnExcel.Click += obj;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnClose
		{
			get
			{
				return _btnClose;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnClose_Click;
				if (_btnClose != null)
				{
					_btnClose.Click -= obj;
				}
				_btnClose = value;
				if (_btnClose != null)
				{
					_btnClose.Click += obj;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
		{
			get
			{
				return _btnPrintPreview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnPrintPreview_Click;
				if (_btnPrintPreview != null)
				{
					_btnPrintPreview.Click -= obj;
				}
				_btnPrintPreview = value;
				if (_btnPrintPreview != null)
				{
					_btnPrintPreview.Click += obj;
				}
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdAll
		{
			get
			{
				return _grdAll;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grdAll = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvAll
		{
			get
			{
				return _gvAll;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				CustomRowCellEditEventHandler obj = gvMedicareClaims_CustomRowCellEdit;
				LayoutUpgradeEventHandler obj1 = gvMedicareClaims_LayoutUpgrade;
				DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler obj2 = gvAll_RowStyle;
				DevExpress.XtraGrid.Views.Grid.GridView obj0 = _gvAll;
				if (obj0 != null)
				{
					obj0.CustomRowCellEdit -= obj;
					obj0.LayoutUpgrade -= obj1;
					obj0.RowStyle -= obj2;
				}
				_gvAll = value;
				obj0 = _gvAll;
				if (obj0 != null)
				{
					obj0.CustomRowCellEdit += obj;
					obj0.LayoutUpgrade += obj1;
					obj0.RowStyle += obj2;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
		{
			get
			{
				return _LayoutControlItem2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem2 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
		{
			get
			{
				return _LayoutControlItem3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem3 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
		{
			get
			{
				return _LayoutControlItem4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem4 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
		{
			get
			{
				return _EmptySpaceItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_EmptySpaceItem1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMedicareClaimHistoryGUID
		{
			get
			{
				return _colMedicareClaimHistoryGUID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colMedicareClaimHistoryGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colRecordDateTime
		{
			get
			{
				return _colRecordDateTime;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colRecordDateTime = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
		{
			get
			{
				return _LayoutControlGroup2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlGroup2 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnGetData
		{
			get
			{
				return _btnGetData;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnGetData_Click;
				if (_btnGetData != null)
				{
					_btnGetData.Click -= obj;
				}
				_btnGetData = value;
				if (_btnGetData != null)
				{
					_btnGetData.Click += obj;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.RadioGroup rgrpDate
		{
			get
			{
				return _rgrpDate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = rgrpDate_EditValueChanged;
				if (_rgrpDate != null)
				{
					_rgrpDate.EditValueChanged -= obj;
				}
				_rgrpDate = value;
				if (_rgrpDate != null)
				{
					_rgrpDate.EditValueChanged += obj;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
		{
			get
			{
				return _LayoutControlItem5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem5 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
		{
			get
			{
				return _LayoutControlItem6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem6 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.CheckEdit chkFilter
		{
			get
			{
				return _chkFilter;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = chkFilter_CheckedChanged;
				if (_chkFilter != null)
				{
					_chkFilter.CheckedChanged -= obj;
				}
				_chkFilter = value;
				if (_chkFilter != null)
				{
					_chkFilter.CheckedChanged += obj;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
		{
			get
			{
				return _LayoutControlItem7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem7 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
		{
			get
			{
				return _EmptySpaceItem2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_EmptySpaceItem2 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClient
		{
			get
			{
				return _colClient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClient = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItem
		{
			get
			{
				return _colInvoiceItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colInvoiceItem = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoice
		{
			get
			{
				return _colInvoice;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colInvoice = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemCode
		{
			get
			{
				return _colItemCode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colItemCode = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimAmount
		{
			get
			{
				return _colClaimAmount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimAmount = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colChargeAmount
		{
			get
			{
				return _colChargeAmount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colChargeAmount = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAppointment
		{
			get
			{
				return _colAppointment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colAppointment = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimID
		{
			get
			{
				return _colClaimID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimMessage
		{
			get
			{
				return _colClaimMessage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimMessage = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimTransactionID
		{
			get
			{
				return _colClaimTransactionID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimTransactionID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimStatus
		{
			get
			{
				return _colClaimStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimStatus = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colServicingProviderID
		{
			get
			{
				return _colServicingProviderID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colServicingProviderID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferringProviderID
		{
			get
			{
				return _colReferringProviderID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colReferringProviderID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferral
		{
			get
			{
				return _colReferral;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colReferral = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemIndex
		{
			get
			{
				return _colItemIndex;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colItemIndex = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciFrom
		{
			get
			{
				return _lciFrom;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lciFrom = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciTo
		{
			get
			{
				return _lciTo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lciTo = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colCheckStatus
		{
			get
			{
				return _colCheckStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colCheckStatus = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimType
		{
			get
			{
				return _colClaimType;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimType = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colLastStatusCheck
		{
			get
			{
				return _colLastStatusCheck;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colLastStatusCheck = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupID
		{
			get
			{
				return _colAuthGroupID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colAuthGroupID = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnCheckStatusAll
		{
			get
			{
				return _btnCheckStatusAll;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = btnCheckStatusAll_Click;
				if (_btnCheckStatusAll != null)
				{
					_btnCheckStatusAll.Click -= obj;
				}
				_btnCheckStatusAll = value;
				if (_btnCheckStatusAll != null)
				{
					_btnCheckStatusAll.Click += obj;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
		{
			get
			{
				return _LayoutControlItem8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem8 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.DateEdit dteFrom
		{
			get
			{
				return _dteFrom;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_dteFrom = value;
			}
		}
		internal virtual DevExpress.XtraEditors.DateEdit dteTo
		{
			get
			{
				return _dteTo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_dteTo = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteAssessor
		{
			get
			{
				return _colAssessmentNoteAssessor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colAssessmentNoteAssessor = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteCode
		{
			get
			{
				return _colAssessmentNoteCode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colAssessmentNoteCode = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteNote
		{
			get
			{
				return _colAssessmentNoteNote;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colAssessmentNoteNote = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colBenefitAssessor
		{
			get
			{
				return _colBenefitAssessor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colBenefitAssessor = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colBenefitBenefitPaid
		{
			get
			{
				return _colBenefitBenefitPaid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colBenefitBenefitPaid = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentRun
		{
			get
			{
				return _colPaymentRun;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colPaymentRun = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colDebugProcessClaim
		{
			get
			{
				return _colDebugProcessClaim;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colDebugProcessClaim = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colDebugProcessPayment
		{
			get
			{
				return _colDebugProcessPayment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colDebugProcessPayment = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitioner
		{
			get
			{
				return _colPractitioner;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colPractitioner = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmit
		{
			get
			{
				return _colResubmit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colResubmit = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientObject
		{
			get
			{
				return _colClientObject;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClientObject = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceObject
		{
			get
			{
				return _colInvoiceObject;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colInvoiceObject = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimNotes
		{
			get
			{
				return _colClaimNotes;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colClaimNotes = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmitted
		{
			get
			{
				return _colResubmitted;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colResubmitted = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmittedDate
		{
			get
			{
				return _colResubmittedDate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colResubmittedDate = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colPayment
		{
			get
			{
				return _colPayment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_colPayment = value;
			}
		}
	}
}
