using System.Runtime.CompilerServices;

namespace vellaLix.UI
{
    public partial class TemplateEditorDX : DevExpress.XtraEditors.XtraForm, MPPresenter.ITemplateEditorTX
    {
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem4
        {
            get
            {
                return _SetParagraphHeadingLevelItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem4 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem5
        {
            get
            {
                return _SetParagraphHeadingLevelItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem5 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem6
        {
            get
            {
                return _SetParagraphHeadingLevelItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem6 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem7
        {
            get
            {
                return _SetParagraphHeadingLevelItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem7 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem8
        {
            get
            {
                return _SetParagraphHeadingLevelItem8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem8 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem9
        {
            get
            {
                return _SetParagraphHeadingLevelItem9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem9 = value;
            }
        }
        internal virtual DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem SetParagraphHeadingLevelItem10
        {
            get
            {
                return _SetParagraphHeadingLevelItem10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetParagraphHeadingLevelItem10 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertCaptionPlaceholderItem InsertCaptionPlaceholderItem1
        {
            get
            {
                return _InsertCaptionPlaceholderItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertCaptionPlaceholderItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertFiguresCaptionItems InsertFiguresCaptionItems1
        {
            get
            {
                return _InsertFiguresCaptionItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertFiguresCaptionItems1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertTablesCaptionItems InsertTablesCaptionItems1
        {
            get
            {
                return _InsertTablesCaptionItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertTablesCaptionItems1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertEquationsCaptionItems InsertEquationsCaptionItems1
        {
            get
            {
                return _InsertEquationsCaptionItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertEquationsCaptionItems1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertTableOfFiguresPlaceholderItem InsertTableOfFiguresPlaceholderItem1
        {
            get
            {
                return _InsertTableOfFiguresPlaceholderItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertTableOfFiguresPlaceholderItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertTableOfFiguresItems InsertTableOfFiguresItems1
        {
            get
            {
                return _InsertTableOfFiguresItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertTableOfFiguresItems1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertTableOfTablesItems InsertTableOfTablesItems1
        {
            get
            {
                return _InsertTableOfTablesItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertTableOfTablesItems1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.InsertTableOfEquationsItems InsertTableOfEquationsItems1
        {
            get
            {
                return _InsertTableOfEquationsItems1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InsertTableOfEquationsItems1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPage pgeLabel
        {
            get
            {
                return _pgeLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pgeLabel = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup rpgStep1
        {
            get
            {
                return _rpgStep1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rpgStep1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem bbiNewLabelTemplate
        {
            get
            {
                return _bbiNewLabelTemplate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_NewLabelTemplateBtn = _bbiNewLabelTemplate;
                if (withEventsField_NewLabelTemplateBtn is object)
                    withEventsField_NewLabelTemplateBtn.ItemClick -= bbiNewLabelTemplate_ItemClick;
                _bbiNewLabelTemplate = value;
                withEventsField_NewLabelTemplateBtn = _bbiNewLabelTemplate;
                if (withEventsField_NewLabelTemplateBtn is object)
                    withEventsField_NewLabelTemplateBtn.ItemClick += bbiNewLabelTemplate_ItemClick;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem bbiSaveAsTemplate
        {
            get
            {
                return _bbiSaveAsTemplate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_SaveAsTemplateBtn = _bbiSaveAsTemplate;
                if (withEventsField_SaveAsTemplateBtn is object)
                    withEventsField_SaveAsTemplateBtn.ItemClick -= bbiSaveAsTemplate_ItemClick;
                _bbiSaveAsTemplate = value;
                withEventsField_SaveAsTemplateBtn = _bbiSaveAsTemplate;
                if (withEventsField_SaveAsTemplateBtn is object)
                    withEventsField_SaveAsTemplateBtn.ItemClick += bbiSaveAsTemplate_ItemClick;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem bbiStartMerge
        {
            get
            {
                return _bbiStartMerge;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_StartMergeBtn = _bbiStartMerge;
                if (withEventsField_StartMergeBtn is object)
                    withEventsField_StartMergeBtn.ItemClick -= bbiStartMerge_ItemClick;
                _bbiStartMerge = value;
                withEventsField_StartMergeBtn = _bbiStartMerge;
                if (withEventsField_StartMergeBtn is object)
                    withEventsField_StartMergeBtn.ItemClick += bbiStartMerge_ItemClick;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem bbiLabelWizard
        {
            get
            {
                return _bbiLabelWizard;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_LabelWizardBtn = _bbiLabelWizard;
                if (withEventsField_LabelWizardBtn is object)
                    withEventsField_LabelWizardBtn.ItemClick -= bbiLabelWizard_ItemClick;
                _bbiLabelWizard = value;
                withEventsField_LabelWizardBtn = _bbiLabelWizard;
                if (withEventsField_LabelWizardBtn is object)
                    withEventsField_LabelWizardBtn.ItemClick += bbiLabelWizard_ItemClick;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem bbiListSelection
        {
            get
            {
                return _bbiListSelection;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_bbiListSelection = _bbiListSelection;
                if (withEventsField_bbiListSelection is object)
                    withEventsField_bbiListSelection.ItemClick -= ShowSelectionList;
                _bbiListSelection = value;
                withEventsField_bbiListSelection = _bbiListSelection;
                if (withEventsField_bbiListSelection is object)
                    withEventsField_bbiListSelection.ItemClick += ShowSelectionList;
            }
        }

        internal virtual DevExpress.XtraBars.BarCheckItem bciCheckAsTyped
        {
            get
            {
                return _bciCheckAsTyped;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarCheckItem withEventsField_bciCheckAsTyped = _bciCheckAsTyped;
                if (withEventsField_bciCheckAsTyped is object)
                    withEventsField_bciCheckAsTyped.CheckedChanged -= bciCheckAsTyped_CheckedChanged;
                _bciCheckAsTyped = value;
                withEventsField_bciCheckAsTyped = _bciCheckAsTyped;
                if (withEventsField_bciCheckAsTyped is object)
                    withEventsField_bciCheckAsTyped.CheckedChanged += bciCheckAsTyped_CheckedChanged;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.ProtectDocumentItem ProtectDocumentItem1
        {
            get
            {
                return _ProtectDocumentItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ProtectDocumentItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.ChangeRangeEditingPermissionsItem ChangeRangeEditingPermissionsItem1
        {
            get
            {
                return _ChangeRangeEditingPermissionsItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ChangeRangeEditingPermissionsItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.UnprotectDocumentItem UnprotectDocumentItem1
        {
            get
            {
                return _UnprotectDocumentItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _UnprotectDocumentItem1 = value;
            }
        }

        internal virtual DevExpress.XtraSpellChecker.SpellChecker SpellChecker1
        {
            get
            {
                return _SpellChecker1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraSpellChecker.SpellChecker withEventsField_SpellChecker1 = _SpellChecker1;
                if (withEventsField_SpellChecker1 is object)
                    withEventsField_SpellChecker1.AfterCheckWord -= SpellChecker1_AfterCheckWord;
                _SpellChecker1 = value;
                withEventsField_SpellChecker1 = _SpellChecker1;
                if (withEventsField_SpellChecker1 is object)
                    withEventsField_SpellChecker1.AfterCheckWord += SpellChecker1_AfterCheckWord;
            }
        }

        internal virtual DevExpress.XtraBars.BarEditItem beiLabelTemplates
        {
            get
            {
                return _beiLabelTemplates;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarEditItem withEventsField_beiLabelTemplates = _beiLabelTemplates;
                if (withEventsField_beiLabelTemplates is object)
                    withEventsField_beiLabelTemplates.ShowingEditor -= beiLabelTemplates_ShowingEditor;
                _beiLabelTemplates = value;
                withEventsField_beiLabelTemplates = _beiLabelTemplates;
                if (withEventsField_beiLabelTemplates is object)
                    withEventsField_beiLabelTemplates.ShowingEditor += beiLabelTemplates_ShowingEditor;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoLabelTemplates
        {
            get
            {
                return _repoLabelTemplates;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit withEventsField_repoLabelTemplates = _repoLabelTemplates;
                if (withEventsField_repoLabelTemplates is object)
                    withEventsField_repoLabelTemplates.EditValueChanged -= repoLabelTemplates_EditValueChanged;
                _repoLabelTemplates = value;
                withEventsField_repoLabelTemplates = _repoLabelTemplates;
                if (withEventsField_repoLabelTemplates is object)
                    withEventsField_repoLabelTemplates.EditValueChanged += repoLabelTemplates_EditValueChanged;
            }
        }

        internal virtual DevExpress.XtraBars.BarStaticItem bar
        {
            get
            {
                return _bar;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _bar = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup rpgWizard
        {
            get
            {
                return _rpgWizard;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rpgWizard = value;
            }
        }


        internal virtual DevExpress.XtraBars.BarButtonGroup BarButtonGroup10
        {
            get
            {
                return _BarButtonGroup10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _BarButtonGroup10 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup RibbonPageGroup1
        {
            get
            {
                return _RibbonPageGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RibbonPageGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup rpgStep2
        {
            get
            {
                return _rpgStep2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rpgStep2 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup rpgStep3
        {
            get
            {
                return _rpgStep3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rpgStep3 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit ceShowLabelBorders
        {
            get
            {
                return _ceShowLabelBorders;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ceShowLabelBorders = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarCheckItem bciShowTheBorders
        {
            get
            {
                return _bciShowTheBorders;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarCheckItem withEventsField_bciShowTheBorders = _bciShowTheBorders;
                if (withEventsField_bciShowTheBorders is object)
                    withEventsField_bciShowTheBorders.CheckedChanged -= bciShowTheBorders_CheckedChanged;
                _bciShowTheBorders = value;
                withEventsField_bciShowTheBorders = _bciShowTheBorders;
                if (withEventsField_bciShowTheBorders is object)
                    withEventsField_bciShowTheBorders.CheckedChanged += bciShowTheBorders_CheckedChanged;
            }
        }

        internal virtual DevExpress.XtraBars.BarSubItem BarSubItem1
        {
            get
            {
                return _BarSubItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _BarSubItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.ChangeSectionPageOrientationItem ChangeSectionPageOrientationItem1
        {
            get
            {
                return _ChangeSectionPageOrientationItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ChangeSectionPageOrientationItem1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.ChangeSectionPaperKindItem ChangeSectionPaperKindItem1
        {
            get
            {
                return _ChangeSectionPaperKindItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ChangeSectionPaperKindItem1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup RibbonPageGroup2
        {
            get
            {
                return _RibbonPageGroup2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RibbonPageGroup2 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage PageLayoutRibbonPage1
        {
            get
            {
                return _PageLayoutRibbonPage1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PageLayoutRibbonPage1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.PageSetupRibbonPageGroup PageSetupRibbonPageGroup1
        {
            get
            {
                return _PageSetupRibbonPageGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PageSetupRibbonPageGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup PageBackgroundRibbonPageGroup1
        {
            get
            {
                return _PageBackgroundRibbonPageGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PageBackgroundRibbonPageGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.SetPortraitPageOrientationItem SetPortraitPageOrientationItem2
        {
            get
            {
                return _SetPortraitPageOrientationItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetPortraitPageOrientationItem2 = value;
            }
        }

        internal virtual DevExpress.XtraRichEdit.UI.SetLandscapePageOrientationItem SetLandscapePageOrientationItem2
        {
            get
            {
                return _SetLandscapePageOrientationItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SetLandscapePageOrientationItem2 = value;
            }
        }


        internal virtual DevExpress.XtraBars.Ribbon.RibbonPageGroup RibbonPageGroup3
        {
            get
            {
                return _RibbonPageGroup3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RibbonPageGroup3 = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem btnSaveToClientRecord
        {
            get
            {
                return _btnSaveToClientRecord;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_btnSaveToClientRecord = _btnSaveToClientRecord;
                if (withEventsField_btnSaveToClientRecord is object)
                    withEventsField_btnSaveToClientRecord.ItemClick -= btnSaveToClientRecord_ItemClick;
                _btnSaveToClientRecord = value;
                withEventsField_btnSaveToClientRecord = _btnSaveToClientRecord;
                if (withEventsField_btnSaveToClientRecord is object)
                    withEventsField_btnSaveToClientRecord.ItemClick += btnSaveToClientRecord_ItemClick;
            }
        }

        internal virtual DevExpress.XtraBars.BarButtonItem btnSaveToComputer
        {
            get
            {
                return _btnSaveToComputer;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraBars.BarButtonItem withEventsField_btnSaveToComputer = _btnSaveToComputer;
                if (withEventsField_btnSaveToComputer is object)
                    withEventsField_btnSaveToComputer.ItemClick -= btnSaveToComputer_ItemClick;
                _btnSaveToComputer = value;
                withEventsField_btnSaveToComputer = _btnSaveToComputer;
                if (withEventsField_btnSaveToComputer is object)
                    withEventsField_btnSaveToComputer.ItemClick += btnSaveToComputer_ItemClick;
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl lstSnippets
        {
            get
            {
                return _lstSnippets;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lstSnippets = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView vwSnippetCategory
        {
            get
            {
                return _vwSnippetCategory;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraGrid.Views.Grid.GridView withEventsField_vwSnippetCategory = _vwSnippetCategory;
                if (withEventsField_vwSnippetCategory is object)
                    withEventsField_vwSnippetCategory.RowStyle -= vwSnippetCategory_RowStyle;
                _vwSnippetCategory = value;
                withEventsField_vwSnippetCategory = _vwSnippetCategory;
                if (withEventsField_vwSnippetCategory is object)
                    withEventsField_vwSnippetCategory.RowStyle += vwSnippetCategory_RowStyle;
            }
        }
    }
}
