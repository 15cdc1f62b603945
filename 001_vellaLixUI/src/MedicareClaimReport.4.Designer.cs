#pragma warning disable 1591

namespace vellaLix.UI
{
    public partial class MedicareClaimReport
    {
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn62
        {
            get
            {
                return _GridColumn62;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn62 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn63
        {
            get
            {
                return _GridColumn63;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn63 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn64
        {
            get
            {
                return _GridColumn64;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn64 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessClaim_Pending
        {
            get
            {
                return _colProcessClaim_Pending;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colProcessClaim_Pending = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessPayment_Pending
        {
            get
            {
                return _colProcessPayment_Pending;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colProcessPayment_Pending = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn67
        {
            get
            {
                return _GridColumn67;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn67 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn68
        {
            get
            {
                return _GridColumn68;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn68 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn69
        {
            get
            {
                return _GridColumn69;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn69 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn70
        {
            get
            {
                return _GridColumn70;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn70 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn71
        {
            get
            {
                return _GridColumn71;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn71 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn72
        {
            get
            {
                return _GridColumn72;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn72 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn73
        {
            get
            {
                return _GridColumn73;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn73 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn74
        {
            get
            {
                return _GridColumn74;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn74 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdComplete
        {
            get
            {
                return _grdComplete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _grdComplete = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvComplete
        {
            get
            {
                return _gvComplete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_gvComplete != null)
                {
                    _gvComplete.CustomRowCellEdit -= gvMedicareClaims_CustomRowCellEdit;
                    _gvComplete.LayoutUpgrade -= gvMedicareClaims_LayoutUpgrade;
                }

                _gvComplete = value;
                if (_gvComplete != null)
                {
                    _gvComplete.CustomRowCellEdit += gvMedicareClaims_CustomRowCellEdit;
                    _gvComplete.LayoutUpgrade += gvMedicareClaims_LayoutUpgrade;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            get
            {
                return _GridColumn1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn2
        {
            get
            {
                return _GridColumn2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn3
        {
            get
            {
                return _GridColumn3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn3 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn4
        {
            get
            {
                return _GridColumn4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn4 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn5
        {
            get
            {
                return _GridColumn5;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn5 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn6
        {
            get
            {
                return _GridColumn6;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn6 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn7
        {
            get
            {
                return _GridColumn7;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn7 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn8
        {
            get
            {
                return _GridColumn8;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn8 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn9
        {
            get
            {
                return _GridColumn9;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn9 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn10
        {
            get
            {
                return _GridColumn10;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn10 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn11
        {
            get
            {
                return _GridColumn11;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn11 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn12
        {
            get
            {
                return _GridColumn12;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn12 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn13
        {
            get
            {
                return _GridColumn13;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn13 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn14
        {
            get
            {
                return _GridColumn14;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn14 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn15
        {
            get
            {
                return _GridColumn15;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn15 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn16
        {
            get
            {
                return _GridColumn16;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn16 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn17
        {
            get
            {
                return _GridColumn17;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn17 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn18
        {
            get
            {
                return _GridColumn18;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn18 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn19
        {
            get
            {
                return _GridColumn19;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn19 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn20
        {
            get
            {
                return _GridColumn20;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn20 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn21
        {
            get
            {
                return _GridColumn21;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn21 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn22
        {
            get
            {
                return _GridColumn22;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn22 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn23
        {
            get
            {
                return _GridColumn23;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn23 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn24
        {
            get
            {
                return _GridColumn24;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn24 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn25
        {
            get
            {
                return _GridColumn25;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn25 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn26
        {
            get
            {
                return _GridColumn26;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn26 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn27
        {
            get
            {
                return _GridColumn27;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn27 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessClaim_Complete
        {
            get
            {
                return _colProcessClaim_Complete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colProcessClaim_Complete = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessPayment_Complete
        {
            get
            {
                return _colProcessPayment_Complete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colProcessPayment_Complete = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn30
        {
            get
            {
                return _GridColumn30;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn30 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn31
        {
            get
            {
                return _GridColumn31;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn31 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn32
        {
            get
            {
                return _GridColumn32;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn32 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn33
        {
            get
            {
                return _GridColumn33;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn33 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn34
        {
            get
            {
                return _GridColumn34;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn34 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn35
        {
            get
            {
                return _GridColumn35;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn35 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn36
        {
            get
            {
                return _GridColumn36;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn36 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn37
        {
            get
            {
                return _GridColumn37;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn37 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgComplete
        {
            get
            {
                return _lcgComplete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcgComplete = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgPending
        {
            get
            {
                return _lcgPending;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcgPending = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            get
            {
                return _LayoutControlItem10;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem10 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgFailed
        {
            get
            {
                return _lcgFailed;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcgFailed = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            get
            {
                return _LayoutControlItem12;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem12 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgAll
        {
            get
            {
                return _lcgAll;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcgAll = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.PersistentRepository ClaimReportRepository
        {
            get
            {
                return _ClaimReportRepository;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ClaimReportRepository = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkResubmittedx
        {
            get
            {
                return _chkResubmittedx;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkResubmittedx = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnCheckStatusx
        {
            get
            {
                return _btnCheckStatusx;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_btnCheckStatusx != null)
                {
                    _btnCheckStatusx.ButtonClick -= btnCheckStatus_ButtonClick;
                }

                _btnCheckStatusx = value;
                if (_btnCheckStatusx != null)
                {
                    _btnCheckStatusx.ButtonClick += btnCheckStatus_ButtonClick;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitx
        {
            get
            {
                return _btnResubmitx;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_btnResubmitx != null)
                {
                    _btnResubmitx.ButtonClick -= btnResubmit_ButtonClick;
                }

                _btnResubmitx = value;
                if (_btnResubmitx != null)
                {
                    _btnResubmitx.ButtonClick += btnResubmit_ButtonClick;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessPaymentx
        {
            get
            {
                return _btnProcessPaymentx;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_btnProcessPaymentx != null)
                {
                    _btnProcessPaymentx.ButtonClick -= btnProcessPayment_ButtonClick;
                }

                _btnProcessPaymentx = value;
                if (_btnProcessPaymentx != null)
                {
                    _btnProcessPaymentx.ButtonClick += btnProcessPayment_ButtonClick;
                }
            }
        }
    }
}

#pragma warning restore 1591
