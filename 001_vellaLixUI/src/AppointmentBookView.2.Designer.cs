using System;
using DevExpress.Utils;

namespace vellaLix.UI
{

	public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, MPPresenter.IAppointmentBook, MPPresenter.IAppointmentsReminders, MPPresenter.IPractitionerSchedule
	{
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmPrintPreview
		{
			get
			{
				return _barbtnitmPrintPreview;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler barbtnitmPrintPreview_ItemClickEventHandler = null;
				barbtnitmPrintPreview_ItemClickEventHandler = new DevExpress.XtraBars.ItemClickEventHandler(barbtnitmPrintPreview_ItemClick);
				if ((_barbtnitmPrintPreview != null))
				{
					_barbtnitmPrintPreview.ItemClick -= barbtnitmPrintPreview_ItemClickEventHandler;
				}

				_barbtnitmPrintPreview = value;
				if ((_barbtnitmPrintPreview != null))
				{
					_barbtnitmPrintPreview.ItemClick += barbtnitmPrintPreview_ItemClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.Utils.ImageCollection ImagesRedNumeric
		{
			get
			{
				return _ImagesRedNumeric;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ImagesRedNumeric = value;
			}
		}
		internal virtual DevExpress.XtraBars.Docking.DockPanel dockPanelTasks
		{
			get
			{
				return _dockPanelTasks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_dockPanelTasks = value;
			}
		}
		internal virtual DevExpress.XtraBars.Docking.ControlContainer ControlContainer2
		{
			get
			{
				return _ControlContainer2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ControlContainer2 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdClientTasks
		{
			get
			{
				return _grdClientTasks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_grdClientTasks = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClientTasks
		{
			get
			{
				return _gvClientTasks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler gvTasks_DoubleClickEventHandler = null;
				LayoutUpgradeEventHandler gvClientTasks_LayoutUpgradeEventHandler = null;
				gvTasks_DoubleClickEventHandler = new EventHandler(gvTasks_DoubleClick);
				gvClientTasks_LayoutUpgradeEventHandler = new LayoutUpgradeEventHandler(gvClientTasks_LayoutUpgrade);
				if ((_gvClientTasks != null))
				{
					_gvClientTasks.DoubleClick -= gvTasks_DoubleClickEventHandler;
					_gvClientTasks.LayoutUpgrade -= gvClientTasks_LayoutUpgradeEventHandler;
				}

				_gvClientTasks = value;
				if ((_gvClientTasks != null))
				{
					_gvClientTasks.DoubleClick += gvTasks_DoubleClickEventHandler;
					_gvClientTasks.LayoutUpgrade += gvClientTasks_LayoutUpgradeEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colTaskGUID
		{
			get
			{
				return _colTaskGUID;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colTaskGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colDateDue
		{
			get
			{
				return _colDateDue;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colDateDue = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colClient
		{
			get
			{
				return _colClient;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colClient = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colTaskEdit
		{
			get
			{
				return _colTaskEdit;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colTaskEdit = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colTaskDelete
		{
			get
			{
				return _colTaskDelete;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colTaskDelete = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnTaskNew
		{
			get
			{
				return _btnTaskNew;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler btnTaskNew_ClickEventHandler = null;
				btnTaskNew_ClickEventHandler = new EventHandler(btnTaskNew_Click);
				if ((_btnTaskNew != null))
				{
					_btnTaskNew.Click -= btnTaskNew_ClickEventHandler;
				}

				_btnTaskNew = value;
				if ((_btnTaskNew != null))
				{
					_btnTaskNew.Click += btnTaskNew_ClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserIDs
		{
			get
			{
				return _colUserIDs;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colUserIDs = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SplitContainerControl SplitContainerControl1
		{
			get
			{
				return _SplitContainerControl1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_SplitContainerControl1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMessage
		{
			get
			{
				return _colMessage;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMessage = value;
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdMyTasks
		{
			get
			{
				return _grdMyTasks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_grdMyTasks = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvMyTasks
		{
			get
			{
				return _gvMyTasks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler gvTasks_DoubleClickEventHandler = null;
				LayoutUpgradeEventHandler gvMyTasks_LayoutUpgradeEventHandler = null;
				gvTasks_DoubleClickEventHandler = new EventHandler(gvTasks_DoubleClick);
				gvMyTasks_LayoutUpgradeEventHandler = new LayoutUpgradeEventHandler(gvMyTasks_LayoutUpgrade);
				if ((_gvMyTasks != null))
				{
					_gvMyTasks.DoubleClick -= gvTasks_DoubleClickEventHandler;
					_gvMyTasks.LayoutUpgrade -= gvMyTasks_LayoutUpgradeEventHandler;
				}

				_gvMyTasks = value;
				if ((_gvMyTasks != null))
				{
					_gvMyTasks.DoubleClick += gvTasks_DoubleClickEventHandler;
					_gvMyTasks.LayoutUpgrade += gvMyTasks_LayoutUpgradeEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyTaskGUID
		{
			get
			{
				return _colMyTaskGUID;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyTaskGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyDateDue
		{
			get
			{
				return _colMyDateDue;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyDateDue = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyClient
		{
			get
			{
				return _colMyClient;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyClient = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyEdit
		{
			get
			{
				return _colMyEdit;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyEdit = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyDelete
		{
			get
			{
				return _colMyDelete;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyDelete = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyUsers
		{
			get
			{
				return _colMyUsers;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyUsers = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMyMessage
		{
			get
			{
				return _colMyMessage;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMyMessage = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.PersistentRepository PersistentRepository1
		{
			get
			{
				return _PersistentRepository1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PersistentRepository1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repobtnDelete
		{
			get
			{
				return _repobtnDelete;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler repobtnDelete_ButtonClickEventHandler = null;
				repobtnDelete_ButtonClickEventHandler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(repobtnDelete_ButtonClick);
				if ((_repobtnDelete != null))
				{
					_repobtnDelete.ButtonClick -= repobtnDelete_ButtonClickEventHandler;
				}

				_repobtnDelete = value;
				if ((_repobtnDelete != null))
				{
					_repobtnDelete.ButtonClick += repobtnDelete_ButtonClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repobtnOpen
		{
			get
			{
				return _repobtnOpen;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler repobtnOpen_ButtonClickEventHandler = null;
				repobtnOpen_ButtonClickEventHandler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(repobtnOpen_ButtonClick);
				if ((_repobtnOpen != null))
				{
					_repobtnOpen.ButtonClick -= repobtnOpen_ButtonClickEventHandler;
				}

				_repobtnOpen = value;
				if ((_repobtnOpen != null))
				{
					_repobtnOpen.ButtonClick += repobtnOpen_ButtonClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoLUClient
		{
			get
			{
				return _repoLUClient;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_repoLUClient = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoLUUser
		{
			get
			{
				return _repoLUUser;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_repoLUUser = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit repoCCBEUsers
		{
			get
			{
				return _repoCCBEUsers;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_repoCCBEUsers = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemDateEdit repoDate
		{
			get
			{
				return _repoDate;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_repoDate = value;
			}
		}
		internal virtual DevExpress.XtraBars.Docking.DockPanel dockPanelIncomingMessages
		{
			get
			{
				return _dockPanelIncomingMessages;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_dockPanelIncomingMessages = value;
			}
		}
		internal virtual DevExpress.XtraBars.Docking.ControlContainer ControlContainer3
		{
			get
			{
				return _ControlContainer3;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ControlContainer3 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdIncomingSMS
		{
			get
			{
				return _grdIncomingSMS;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_grdIncomingSMS = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvIncomingSMS
		{
			get
			{
				return _gvIncomingSMS;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler gvIncomingSMS_PopupMenuShowingEventHandler = null;
				gvIncomingSMS_PopupMenuShowingEventHandler = new DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler(gvIncomingSMS_PopupMenuShowing);
				if ((_gvIncomingSMS != null))
				{
					_gvIncomingSMS.PopupMenuShowing -= gvIncomingSMS_PopupMenuShowingEventHandler;
				}

				_gvIncomingSMS = value;
				if ((_gvIncomingSMS != null))
				{
					_gvIncomingSMS.PopupMenuShowing += gvIncomingSMS_PopupMenuShowingEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colTaskGUIDS
		{
			get
			{
				return _colTaskGUIDS;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colTaskGUIDS = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMessageS
		{
			get
			{
				return _colMessageS;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colMessageS = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1
		{
			get
			{
				return _RepositoryItemTextEdit1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_RepositoryItemTextEdit1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit RepositoryItemRichTextEdit1
		{
			get
			{
				return _RepositoryItemRichTextEdit1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_RepositoryItemRichTextEdit1 = value;
			}
		}
		internal virtual System.Windows.Forms.ContextMenuStrip mnuIncomingSMS
		{
			get
			{
				return _mnuIncomingSMS;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.Windows.Forms.ToolStripItemClickedEventHandler mnuIncomingSMS_ItemClickedEventHandler = null;
				mnuIncomingSMS_ItemClickedEventHandler = new System.Windows.Forms.ToolStripItemClickedEventHandler(mnuIncomingSMS_ItemClicked);
				if ((_mnuIncomingSMS != null))
				{
					_mnuIncomingSMS.ItemClicked -= mnuIncomingSMS_ItemClickedEventHandler;
				}

				_mnuIncomingSMS = value;
				if ((_mnuIncomingSMS != null))
				{
					_mnuIncomingSMS.ItemClicked += mnuIncomingSMS_ItemClickedEventHandler;
				}

			}
		}
		internal virtual System.Windows.Forms.ToolStripMenuItem MarkAsCompletedToolStripMenuItem
		{
			get
			{
				return _MarkAsCompletedToolStripMenuItem;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_MarkAsCompletedToolStripMenuItem = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessed
		{
			get
			{
				return _colProcessed;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colProcessed = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repobtnCompleted
		{
			get
			{
				return _repobtnCompleted;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler repobtnCompleted_ButtonClickEventHandler = null;
				repobtnCompleted_ButtonClickEventHandler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(repobtnCompleted_ButtonClick);
				if ((_repobtnCompleted != null))
				{
					_repobtnCompleted.ButtonClick -= repobtnCompleted_ButtonClickEventHandler;
				}

				_repobtnCompleted = value;
				if ((_repobtnCompleted != null))
				{
					_repobtnCompleted.ButtonClick += repobtnCompleted_ButtonClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnCompleted
		{
			get
			{
				return _btnCompleted;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler btnCompleted_ButtonClickEventHandler = null;
				btnCompleted_ButtonClickEventHandler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(repobtnCompleted_ButtonClick);
				if ((_btnCompleted != null))
				{
					_btnCompleted.ButtonClick -= btnCompleted_ButtonClickEventHandler;
				}

				_btnCompleted = value;
				if ((_btnCompleted != null))
				{
					_btnCompleted.ButtonClick += btnCompleted_ButtonClickEventHandler;
				}

			}
		}
		internal virtual System.Windows.Forms.BindingSource LabelsBindingSource
		{
			get
			{
				return _LabelsBindingSource;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_LabelsBindingSource = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SplitContainerControl SplitContainerControl2
		{
			get
			{
				return _SplitContainerControl2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_SplitContainerControl2 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdOnlineBookings
		{
			get
			{
				return _grdOnlineBookings;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_grdOnlineBookings = value;
			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcess
		{
			get
			{
				return _btnProcess;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler btnProcess_ButtonClickEventHandler = null;
				btnProcess_ButtonClickEventHandler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(btnProcess_ButtonClick);
				if ((_btnProcess != null))
				{
					_btnProcess.ButtonClick -= btnProcess_ButtonClickEventHandler;
				}

				_btnProcess = value;
				if ((_btnProcess != null))
				{
					_btnProcess.ButtonClick += btnProcess_ButtonClickEventHandler;
				}

			}
		}
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit2
		{
			get
			{
				return _RepositoryItemTextEdit2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_RepositoryItemTextEdit2 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutView gvOnlineBookings
		{
			get
			{
				return _gvOnlineBookings;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_gvOnlineBookings = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colOnlineBookingID
		{
			get
			{
				return _colOnlineBookingID;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colOnlineBookingID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colAppointmentGUID
		{
			get
			{
				return _colAppointmentGUID;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colAppointmentGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colAppointmentTime
		{
			get
			{
				return _colAppointmentTime;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colAppointmentTime = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colAppointmentEndTime
		{
			get
			{
				return _colAppointmentEndTime;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colAppointmentEndTime = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colLocationID
		{
			get
			{
				return _colLocationID;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colLocationID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colPractitionerID1
		{
			get
			{
				return _colPractitionerID1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_colPractitionerID1 = value;
			}
		}
	}

}
