using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace vellaLix.UI
{
	public partial class TemplateEditorDX : DevExpress.XtraEditors.XtraForm, MPPresenter.ITemplateEditorTX
	{
		internal virtual DevExpress.XtraBars.Docking.ControlContainer ControlContainer4 
		{
			get
			{
				return this._ControlContainer4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ControlContainer4 = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.DockPanel pnlReferrer 
		{
			get
			{
				return this._pnlReferrer;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnlReferrer = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.ControlContainer ControlContainer2 
		{
			get
			{
				return this._ControlContainer2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ControlContainer2 = value;
			}
		}
		
		internal virtual DevExpress.XtraEditors.ListBoxControl lstClient 
		{
			get
			{
				return this._lstClient;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lstInsertFieldsFromLayout_DoubleClick);
				MouseEventHandler value3 = new MouseEventHandler(this.lstControl_MouseDown);
				MouseEventHandler value4 = new MouseEventHandler(this.lstControl_MouseMove);
                if (this._lstClient != null)
				{
					this._lstClient.DoubleClick -= value2;
					this._lstClient.MouseDown -= value3;
					this._lstClient.MouseMove -= value4;
				}
				this._lstClient = value;
				if (this._lstClient != null)
				{
					this._lstClient.DoubleClick += value2;
					this._lstClient.MouseDown += value3;
					this._lstClient.MouseMove += value4;
				}
			}
		}
		
		internal virtual DevExpress.XtraEditors.ListBoxControl lstClientHistory 
		{
			get
			{
				return this._lstClientHistory;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lstInsertFieldsFromLayout_DoubleClick);
				MouseEventHandler value3 = new MouseEventHandler(this.lstControl_MouseDown);
				MouseEventHandler value4 = new MouseEventHandler(this.lstControl_MouseMove);
                if (this._lstClientHistory != null)
				{
					this._lstClientHistory.DoubleClick -= value2;
					this._lstClientHistory.MouseDown -= value3;
					this._lstClientHistory.MouseMove -= value4;
				}
				this._lstClientHistory = value;
				if (this._lstClientHistory != null)
				{
					this._lstClientHistory.DoubleClick += value2;
					this._lstClientHistory.MouseDown += value3;
					this._lstClientHistory.MouseMove += value4;
				}
			}
		}
		
		internal virtual DevExpress.XtraEditors.ListBoxControl lstReferrer 
		{
			get
			{
				return this._lstReferrer;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lstInsertFieldsFromLayout_DoubleClick);
				MouseEventHandler value3 = new MouseEventHandler(this.lstControl_MouseDown);
				MouseEventHandler value4 = new MouseEventHandler(this.lstControl_MouseMove);
                if (this._lstReferrer != null)
				{
					this._lstReferrer.DoubleClick -= value2;
					this._lstReferrer.MouseDown -= value3;
					this._lstReferrer.MouseMove -= value4;
				}
				this._lstReferrer = value;
				if (this._lstReferrer != null)
				{
					this._lstReferrer.DoubleClick += value2;
					this._lstReferrer.MouseDown += value3;
					this._lstReferrer.MouseMove += value4;
				}
			}
		}

		
		internal virtual DevExpress.XtraEditors.ListBoxControl lstConsultation 
		{
			get
			{
				return this._lstConsultation;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lstInsertFieldsFromLayout_DoubleClick);
				MouseEventHandler value3 = new MouseEventHandler(this.lstControl_MouseDown);
				MouseEventHandler value4 = new MouseEventHandler(this.lstControl_MouseMove);
                if (this._lstConsultation != null)
				{
					this._lstConsultation.DoubleClick -= value2;
					this._lstConsultation.MouseDown -= value3;
					this._lstConsultation.MouseMove -= value4;
				}
				this._lstConsultation = value;
				if (this._lstConsultation != null)
				{
					this._lstConsultation.DoubleClick += value2;
					this._lstConsultation.MouseDown += value3;
					this._lstConsultation.MouseMove += value4;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.AutoHideContainer hideContainerLeft 
		{
			get
			{
				return this._hideContainerLeft;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._hideContainerLeft = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarListItem baritmDayOfWeek 
		{
			get
			{
				return this._baritmDayOfWeek;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ListItemClickEventHandler value2 = new DevExpress.XtraBars.ListItemClickEventHandler(this.baritmDayOfWeek_ListItemClick);
                if (this._baritmDayOfWeek != null)
				{
					this._baritmDayOfWeek.ListItemClick -= value2;
				}
				this._baritmDayOfWeek = value;
				if (this._baritmDayOfWeek != null)
				{
					this._baritmDayOfWeek.ListItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmSpellCheck 
		{
			get
			{
				return this._barbtnitmSpellCheck;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmSpellCheck_ItemClick);
                if (this._barbtnitmSpellCheck != null)
				{
					this._barbtnitmSpellCheck.ItemClick -= value2;
				}
				this._barbtnitmSpellCheck = value;
				if (this._barbtnitmSpellCheck != null)
				{
					this._barbtnitmSpellCheck.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmReloadTemplateSmall 
		{
			get
			{
				return this._barbtnitmReloadTemplateSmall;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmReloadTemplateSmall_ItemClick);
                if (this._barbtnitmReloadTemplateSmall != null)
				{
					this._barbtnitmReloadTemplateSmall.ItemClick -= value2;
				}
				this._barbtnitmReloadTemplateSmall = value;
				if (this._barbtnitmReloadTemplateSmall != null)
				{
					this._barbtnitmReloadTemplateSmall.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.BarLargeButtonItem btnSendSecurely 
		{
			get
			{
				return this._btnSendSecurely;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.btnSendSecurely_ItemClick);
                if (this._btnSendSecurely != null)
				{
					this._btnSendSecurely.ItemClick -= value2;
				}
				this._btnSendSecurely = value;
				if (this._btnSendSecurely != null)
				{
					this._btnSendSecurely.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.BarListItem btnInsertDateTime1 
		{
			get
			{
				return this._btnInsertDateTime1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ListItemClickEventHandler value2 = new DevExpress.XtraBars.ListItemClickEventHandler(this.btnInsertDateTime1_ListItemClick);
                if (this._btnInsertDateTime1 != null)
				{
					this._btnInsertDateTime1.ListItemClick -= value2;
				}
				this._btnInsertDateTime1 = value;
				if (this._btnInsertDateTime1 != null)
				{
					this._btnInsertDateTime1.ListItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddTemplates 
		{
			get
			{
				return this._ddTemplates;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ddTemplates = value;
			}
		}
		
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClients 
		{
			get
			{
				return this._ddClients;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ddClients = value;
			}
		}
		
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit RepositoryItemLookUpEdit3 
		{
			get
			{
				return this._RepositoryItemLookUpEdit3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._RepositoryItemLookUpEdit3 = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonControl RibbonControl 
		{
			get
			{
				return this._RibbonControl;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._RibbonControl = value;
			}
		}
		
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddAppointments 
		{
			get
			{
				return this._ddAppointments;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ddAppointments = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgeGrpLetterEditor 
		{
			get
			{
				return this._pgeGrpLetterEditor;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pgeGrpLetterEditor = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpTemplate 
		{
			get
			{
				return this._pgegrpTemplate;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pgegrpTemplate = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonStatusBar RibbonStatusBar1 
		{
			get
			{
				return this._RibbonStatusBar1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._RibbonStatusBar1 = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgeGrpInsert 
		{
			get
			{
				return this._pgeGrpInsert;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pgeGrpInsert = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonGroup BarButtonGroup1 
		{
			get
			{
				return this._BarButtonGroup1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._BarButtonGroup1 = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonGroup BarButtonGroup2 
		{
			get
			{
				return this._BarButtonGroup2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._BarButtonGroup2 = value;
			}
		}
		
		internal virtual DevExpress.Utils.ImageCollection DockPanelImageCollection 
		{
			get
			{
				return this._DockPanelImageCollection;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._DockPanelImageCollection = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonGroup barbtnGrpHeaderFooter 
		{
			get
			{
				return this._barbtnGrpHeaderFooter;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnGrpHeaderFooter = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmSwitchHF 
		{
			get
			{
				return this._barbtnitmSwitchHF;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmSwitchHF = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmGoToNormal 
		{
			get
			{
				return this._barbtnitmGoToNormal;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmGoToNormal = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmGoToFirst 
		{
			get
			{
				return this._barbtnitmGoToFirst;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmGoToFirst = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmHeaderFooterDelete 
		{
			get
			{
				return this._barbtnitmHeaderFooterDelete;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmHeaderFooterDelete = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.DockPanel pnlSnippets 
		{
			get
			{
				return this._pnlSnippets;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.Docking2010.ButtonEventHandler value2 = new DevExpress.XtraBars.Docking2010.ButtonEventHandler(this.pnlSnippets_CustomButtonClick);
                if (this._pnlSnippets != null)
				{
					this._pnlSnippets.CustomButtonClick -= value2;
				}
				this._pnlSnippets = value;
				if (this._pnlSnippets != null)
				{
					this._pnlSnippets.CustomButtonClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.ControlContainer ControlContainer5 
		{
			get
			{
				return this._ControlContainer5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ControlContainer5 = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmAddToSnippets 
		{
			get
			{
				return this._barbtnitmAddToSnippets;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmAddToSnippets = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarSubItem barbtnitmInsertSnippet 
		{
			get
			{
				return this._barbtnitmInsertSnippet;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._barbtnitmInsertSnippet = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.DockPanel pnlTables 
		{
			get
			{
				return this._pnlTables;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnlTables = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Docking.ControlContainer DockPanel1_Container 
		{
			get
			{
				return this._DockPanel1_Container;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._DockPanel1_Container = value;
			}
		}
		
		internal virtual DevExpress.XtraEditors.ListBoxControl lstTables 
		{
			get
			{
				return this._lstTables;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lstInsertFieldsFromLayout_DoubleClick);
				MouseEventHandler value3 = new MouseEventHandler(this.lstControl_MouseDown);
				MouseEventHandler value4 = new MouseEventHandler(this.lstControl_MouseMove);
                if (this._lstTables != null)
				{
					this._lstTables.DoubleClick -= value2;
					this._lstTables.MouseDown -= value3;
					this._lstTables.MouseMove -= value4;
				}
				this._lstTables = value;
				if (this._lstTables != null)
				{
					this._lstTables.DoubleClick += value2;
					this._lstTables.MouseDown += value3;
					this._lstTables.MouseMove += value4;
				}
			}
		}
		
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit ddCheckAsYouType 
		{
			get
			{
				return this._ddCheckAsYouType;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ddCheckAsYouType = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup pgegrpSpelling 
		{
			get
			{
				return this._pgegrpSpelling;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pgegrpSpelling = value;
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmSaveAsTemplate 
		{
			get
			{
				return this._barbtnitmSaveAsTemplate;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmSaveAsTemplate_ItemClick);
                if (this._barbtnitmSaveAsTemplate != null)
				{
					this._barbtnitmSaveAsTemplate.ItemClick -= value2;
				}
				this._barbtnitmSaveAsTemplate = value;
				if (this._barbtnitmSaveAsTemplate != null)
				{
					this._barbtnitmSaveAsTemplate.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraBars.BarButtonItem barbtnitmManageTemplates 
		{
			get
			{
				return this._barbtnitmManageTemplates;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.barbtnitmManageTemplates_ItemClick);
                if (this._barbtnitmManageTemplates != null)
				{
					this._barbtnitmManageTemplates.ItemClick -= value2;
				}
				this._barbtnitmManageTemplates = value;
				if (this._barbtnitmManageTemplates != null)
				{
					this._barbtnitmManageTemplates.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.FileNewItem btnNewDocument 
		{
			get
			{
				return this._btnNewDocument;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.btnNewDocument_ItemClick);
                if (this._btnNewDocument != null)
				{
					this._btnNewDocument.ItemClick -= value2;
				}
				this._btnNewDocument = value;
				if (this._btnNewDocument != null)
				{
					this._btnNewDocument.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.FileOpenItem btnOpenFile 
		{
			get
			{
				return this._btnOpenFile;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.XtraBars.ItemClickEventHandler value2 = new DevExpress.XtraBars.ItemClickEventHandler(this.btnOpenFile_ItemClick);
                if (this._btnOpenFile != null)
				{
					this._btnOpenFile.ItemClick -= value2;
				}
				this._btnOpenFile = value;
				if (this._btnOpenFile != null)
				{
					this._btnOpenFile.ItemClick += value2;
				}
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.FileSaveItem btnSave 
		{
			get
			{
				return this._btnSave;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btnSave = value;
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.FileSaveAsItem FileSaveAsItem1 
		{
			get
			{
				return this._FileSaveAsItem1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FileSaveAsItem1 = value;
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.QuickPrintItem QuickPrintItem1 
		{
			get
			{
				return this._QuickPrintItem1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._QuickPrintItem1 = value;
			}
		}
		
		internal virtual DevExpress.XtraRichEdit.UI.PrintItem PrintItem1 
		{
			get
			{
				return this._PrintItem1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PrintItem1 = value;
			}
		}
	}
}
