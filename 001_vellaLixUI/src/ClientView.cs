#pragma warning disable CS0108, CS0162, CS1591, CA1416, CS1998, BC30451, BC40000, BC42016, BC42017, BC42018, BC42019, BC42020, BC42021, BC42022, BC42024, BC42025, BC42026, BC42030, BC42032, BC42105, BC42353, CS0108, CS0618, CS1030, CS1058, CS1570, CS1572, CS1573, CS1591, CS1712, DEV003, DevExpress1000, DX1000, DX100053, EF1001, MA0105, NO1165, NO1165, NO1579, NU1605
using vellaLix.Lib;
using vellaLix.Properties;
using DevExpress.Pdf;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using VellaLix.MPLibrary;
using Nehta;
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.CompilerServices;

namespace vellaLix.UI
{
    public partial class ClientView
    {
        /// <summary>
        /// Plain pass-through column: the setter stores the reference and neither attaches nor
        /// detaches any event, so a subscription made on an earlier instance stays with that
        /// instance.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDateCreated
        {
            get
            {
                return _colDateCreated;
            }
            // Synchronized on an instance member takes a lock on this form object for the whole
            // setter, so concurrent assignments to any Synchronized member of the same instance
            // run one at a time; the getter above takes no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colDateCreated = value;
            }
        }
        /// <summary>
        /// Referred-by lookup editor whose KeyDown event is routed to lueReferredBy_KeyDown for as
        /// long as it is the stored control.
        /// </summary>
        internal virtual DevExpress.XtraEditors.LookUpEdit ddReferredByClient
        {
            get
            {
                return _ddReferredByClient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A fresh delegate is built on each set, and removing it still detaches the
                // earlier one, because delegates compare equal when they wrap the same method on
                // the same target.
                var value_KeyDown = new KeyEventHandler(lueReferredBy_KeyDown);
                // False on the first assignment, when nothing has been stored yet, so the removal
                // never runs against null.
                if (_ddReferredByClient != null)
                {
                    // Detaching first means a replaced editor no longer sends key presses into
                    // this form; without it the old editor would keep calling the handler.
                    _ddReferredByClient.KeyDown -= value_KeyDown;
                }

                // Assigning null ends here with the handler already detached, and the null check
                // below attaches nothing.
                _ddReferredByClient = value;
                if (_ddReferredByClient != null)
                {
                    // Example: setting editor A and then editor B leaves A with zero subscriptions
                    // and B with one; setting A twice also leaves exactly one, because the removal
                    // precedes the addition.
                    _ddReferredByClient.KeyDown += value_KeyDown;
                }
            }
        }

        /// <summary>
        /// Layout item for the referred-by editor; stored only, with no wiring.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciReferredBy
        {
            get
            {
                return _lciReferredBy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciReferredBy = value;
            }
        }

        /// <summary>
        /// Health identifier editor; a plain pass-through with no handler wired in this setter.
        /// </summary>
        internal virtual DevExpress.XtraEditors.TextEdit HealthIdentifierTextEdit
        {
            get
            {
                return _HealthIdentifierTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HealthIdentifierTextEdit = value;
            }
        }

        /// <summary>
        /// Layout group stored by reference; replacing it does not move its child items.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup13
        {
            get
            {
                return _LayoutControlGroup13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup13 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup12
        {
            get
            {
                return _LayoutControlGroup12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup12 = value;
            }
        }

        /// <summary>
        /// XPO collection held by reference; the setter neither loads, reloads nor disposes the
        /// collection, so its contents are whatever the assigned instance already holds.
        /// </summary>
        internal virtual DevExpress.Xpo.XPCollection xpcClient
        {
            get
            {
                return _xpcClient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _xpcClient = value;
            }
        }
        /// <summary>
        /// DVA number editor; DVANumberTextEdit_LostFocus is attached to its Leave event, so it
        /// runs when focus moves out of the editor, not on each keystroke.
        /// </summary>
        internal virtual DevExpress.XtraEditors.TextEdit DVANumberTextEdit
        {
            get
            {
                return _DVANumberTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The method group converts straight to EventHandler because its signature matches
                // Leave; the same delegate value serves both the removal and the addition below.
                EventHandler value_Leave = DVANumberTextEdit_LostFocus;
                if (_DVANumberTextEdit != null)
                {
                    // Removing from the old editor keeps the handler from firing for an editor the
                    // form no longer exposes.
                    _DVANumberTextEdit.Leave -= value_Leave;
                }

                _DVANumberTextEdit = value;
                if (_DVANumberTextEdit != null)
                {
                    // The new editor gets exactly one subscription, since any earlier subscription
                    // belonged to the previous instance and was removed above.
                    _DVANumberTextEdit.Leave += value_Leave;
                }
            }
        }

        /// <summary>
        /// Layout item holding the DVA number editor; stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem DVANumberLayoutItem
        {
            get
            {
                return _DVANumberLayoutItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DVANumberLayoutItem = value;
            }
        }

        /// <summary>
        /// Grid control for segments; storing a new grid here does not reassign gvSegments, so the
        /// grid and its view are set through separate properties.
        /// </summary>
        internal virtual DevExpress.XtraGrid.GridControl grdSegments
        {
            get
            {
                return _grdSegments;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grdSegments = value;
            }
        }

        /// <summary>
        /// Segment grid view with three handlers that follow it: InitNewRow for rows being added,
        /// ShowingEditor before a cell editor opens, and ValidateRow before a row's edits are
        /// accepted.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvSegments
        {
            get
            {
                return _gvSegments;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // All three delegates are created before either branch, so the same set is removed
                // from the old view and added to the new one.
                InitNewRowEventHandler value_InitNewRow = gvSegments_InitNewRow;
                // ShowingEditor uses CancelEventHandler, so gvSegments_ShowingEditor can set
                // Cancel to keep a cell from opening its editor.
                CancelEventHandler value_ShowingEditor = gvSegments_ShowingEditor;
                // The ValidateRow arguments carry a Valid flag, which lets gvSegments_ValidateRow
                // reject a row's values.
                ValidateRowEventHandler value_ValidateRow = gvSegments_ValidateRow;
                if (_gvSegments != null)
                {
                    // Each event is detached separately; leaving any one attached would keep that
                    // handler firing for a view the form no longer holds.
                    _gvSegments.InitNewRow -= value_InitNewRow;
                    _gvSegments.ShowingEditor -= value_ShowingEditor;
                    _gvSegments.ValidateRow -= value_ValidateRow;
                }

                _gvSegments = value;
                if (_gvSegments != null)
                {
                    // The order of these additions does not decide when each handler fires,
                    // because every event keeps its own invocation list.
                    _gvSegments.InitNewRow += value_InitNewRow;
                    _gvSegments.ShowingEditor += value_ShowingEditor;
                    _gvSegments.ValidateRow += value_ValidateRow;
                }
            }
        }

        /// <summary>
        /// Segment key column; a plain pass-through.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientSegmentGUID
        {
            get
            {
                return _colClientSegmentGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientSegmentGUID = value;
            }
        }
        /// <summary>
        /// Selection column for segments; stored only.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn gcolIsSelectedLeft
        {
            get
            {
                return _gcolIsSelectedLeft;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolIsSelectedLeft = value;
            }
        }

        /// <summary>
        /// Check-box repository item; replacing it here does not re-point any column already using
        /// the old instance, because the setter only stores the reference.
        /// </summary>
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit RepositoryItemCheckEdit1
        {
            get
            {
                return _RepositoryItemCheckEdit1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RepositoryItemCheckEdit1 = value;
            }
        }
        /// <summary>
        /// Segment column and its lookup repository item below are both plain pass-throughs.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientSegment
        {
            get
            {
                return _colClientSegment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientSegment = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentLUE
        {
            get
            {
                return _repoSegmentLUE;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoSegmentLUE = value;
            }
        }
        /// <summary>
        /// Column and lookup item for the segment's client; no events are wired.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSegmentClient
        {
            get
            {
                return _colSegmentClient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSegmentClient = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentClientLUE
        {
            get
            {
                return _repoSegmentClientLUE;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoSegmentClientLUE = value;
            }
        }
        /// <summary>
        /// Layout items numbered 17 and 25; both stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17
        {
            get
            {
                return _LayoutControlItem17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem17 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem25
        {
            get
            {
                return _LayoutControlItem25;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem25 = value;
            }
        }
        /// <summary>
        /// Column that hosts the remove-segment button editor declared next.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn gcolDeleteSegment
        {
            get
            {
                return _gcolDeleteSegment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolDeleteSegment = value;
            }
        }

        /// <summary>
        /// Button repository item in the segment grid; repoRemoveSegmentBUE_ButtonClick is attached
        /// to its ButtonClick event.
        /// </summary>
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repoRemoveSegmentBUE
        {
            get
            {
                return _repoRemoveSegmentBUE;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // ButtonPressedEventArgs carries the pressed button, so this one handler receives
                // clicks from any button the item defines.
                var value_ButtonClick = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(repoRemoveSegmentBUE_ButtonClick);
                if (_repoRemoveSegmentBUE != null)
                {
                    _repoRemoveSegmentBUE.ButtonClick -= value_ButtonClick;
                }

                // Every cell using the item shares this one subscription, because a repository
                // item raises its events for all of the editors it creates.
                _repoRemoveSegmentBUE = value;
                if (_repoRemoveSegmentBUE != null)
                {
                    _repoRemoveSegmentBUE.ButtonClick += value_ButtonClick;
                }
            }
        }
        /// <summary>
        /// Address notes column and its memo repository item; neither wires events.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAddressNotes
        {
            get
            {
                return _colAddressNotes;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colAddressNotes = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit repoAddressNotesME
        {
            get
            {
                return _repoAddressNotesME;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _repoAddressNotesME = value;
            }
        }
        /// <summary>
        /// Address type lookup repository item; despite the dd prefix it is a repository item, not
        /// a standalone editor, and has no handler here.
        /// </summary>
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddAddressType
        {
            get
            {
                return _ddAddressType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddAddressType = value;
            }
        }

        /// <summary>
        /// Address type key column; stored only.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAddressTypeID
        {
            get
            {
                return _colAddressTypeID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colAddressTypeID = value;
            }
        }
        /// <summary>
        /// Layout group used as the body chart tab; stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup tbpBodyChart
        {
            get
            {
                return _tbpBodyChart;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbpBodyChart = value;
            }
        }

        /// <summary>
        /// Grid lookup repository item for the referrer; its ButtonClick goes to
        /// ReferrerIDLookupEdit_ButtonClick.
        /// </summary>
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit ReferrerID1LookupEdit
        {
            get
            {
                return _ReferrerID1LookupEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same remove-then-add pattern as the other wired setters, so reassigning the item
                // moves the single subscription rather than adding a second one.
                var value_ButtonClick = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(ReferrerIDLookupEdit_ButtonClick);
                if (_ReferrerID1LookupEdit != null)
                {
                    _ReferrerID1LookupEdit.ButtonClick -= value_ButtonClick;
                }

                _ReferrerID1LookupEdit = value;
                if (_ReferrerID1LookupEdit != null)
                {
                    _ReferrerID1LookupEdit.ButtonClick += value_ButtonClick;
                }
            }
        }
        /// <summary>
        /// Health identifier status editor; a plain pass-through.
        /// </summary>
        internal virtual DevExpress.XtraEditors.TextEdit HealthIdentifierStatusTextEdit
        {
            get
            {
                return _HealthIdentifierStatusTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HealthIdentifierStatusTextEdit = value;
            }
        }

        /// <summary>
        /// Find button for the health identifier; no Click handler is wired in this setter, so
        /// replacing the button carries no handler across from here.
        /// </summary>
        internal virtual DevExpress.XtraEditors.SimpleButton btnFindHealthIdentifier
        {
            get
            {
                return _btnFindHealthIdentifier;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnFindHealthIdentifier = value;
            }
        }

        /// <summary>
        /// Layout items numbered 26 and 27; both stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem26
        {
            get
            {
                return _LayoutControlItem26;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem26 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem27
        {
            get
            {
                return _LayoutControlItem27;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem27 = value;
            }
        }

        /// <summary>
        /// Lookup component stored by reference, with no event wiring and no lock on reads.
        /// </summary>
        internal virtual HILookupComponent hiLookup
        {
            get
            {
                return _hiLookup;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _hiLookup = value;
            }
        }
        /// <summary>
        /// Grid view used by the referrer grid lookup's dropdown; it is its own property, so
        /// replacing ReferrerID1LookupEdit does not update this reference.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView ReferrerID1GridLookUpEdit1View
        {
            get
            {
                return _ReferrerID1GridLookUpEdit1View;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ReferrerID1GridLookUpEdit1View = value;
            }
        }
        /// <summary>
        /// Layout item numbered 20; stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem20
        {
            get
            {
                return _LayoutControlItem20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem20 = value;
            }
        }
        /// <summary>
        /// The X-suffixed referrer columns from here on are plain pass-throughs that belong to the
        /// dropdown view above.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferrerGUIDX
        {
            get
            {
                return _colReferrerGUIDX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReferrerGUIDX = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferrerFirstLastNameX
        {
            get
            {
                return _colReferrerFirstLastNameX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReferrerFirstLastNameX = value;
            }
        }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferrerLastFirstNameX
        {
            get
            {
                return _colReferrerLastFirstNameX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReferrerLastFirstNameX = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProviderIDX
        {
            get
            {
                return _colProviderIDX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colProviderIDX = value;
            }
        }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferrerOrganisationX
        {
            get
            {
                return _colReferrerOrganisationX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReferrerOrganisationX = value;
            }
        }
        /// <summary>
        /// Inactive flag column for referrers; stored only.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferrerInactiveX
        {
            get
            {
                return _colReferrerInactiveX;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReferrerInactiveX = value;
            }
        }

        /// <summary>
        /// Binding source for document contacts; changes to its DataSource are made on the instance
        /// itself, not through this setter.
        /// </summary>
        internal virtual System.Windows.Forms.BindingSource ContactsDocsBindingSource
        {
            get
            {
                return _ContactsDocsBindingSource;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ContactsDocsBindingSource = value;
            }
        }

        /// <summary>
        /// Binding source for other contacts; stored only.
        /// </summary>
        internal virtual System.Windows.Forms.BindingSource ContactsOtherBindingSource
        {
            get
            {
                return _ContactsOtherBindingSource;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ContactsOtherBindingSource = value;
            }
        }

        /// <summary>
        /// Postcode lookup repository item; ProcessNewValue is raised when the entered text matches
        /// no list entry, which hands such input to ddPostcode_ProcessNewValue.
        /// </summary>
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPostcode
        {
            get
            {
                return _ddPostcode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is rebuilt on each set and moved from the old item to the new one in
                // the same way as the other wired setters.
                var value_ProcessNewValue = new DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(ddPostcode_ProcessNewValue);
                if (_ddPostcode != null)
                {
                    _ddPostcode.ProcessNewValue -= value_ProcessNewValue;
                }

                _ddPostcode = value;
                if (_ddPostcode != null)
                {
                    _ddPostcode.ProcessNewValue += value_ProcessNewValue;
                }
            }
        }

        /// <summary>
        /// Postcode key column; stored only.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPostcodeID
        {
            get
            {
                return _colPostcodeID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPostcodeID = value;
            }
        }

        /// <summary>
        /// Hyperlink editor for past health identifiers;
        /// HyperLinkHistoricalHealthIdentifiers_OpenLink runs through OpenLink before the link
        /// would be followed.
        /// </summary>
        internal virtual DevExpress.XtraEditors.HyperLinkEdit HyperLinkHistoricalHealthIdentifiers
        {
            get
            {
                return _HyperLinkHistoricalHealthIdentifiers;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // OpenLinkEventArgs has a Handled flag, so the handler can stop the editor's
                // default link opening.
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_OpenLink = HyperLinkHistoricalHealthIdentifiers_OpenLink;
                if (_HyperLinkHistoricalHealthIdentifiers != null)
                {
                    _HyperLinkHistoricalHealthIdentifiers.OpenLink -= value_OpenLink;
                }

                _HyperLinkHistoricalHealthIdentifiers = value;
                if (_HyperLinkHistoricalHealthIdentifiers != null)
                {
                    _HyperLinkHistoricalHealthIdentifiers.OpenLink += value_OpenLink;
                }
            }
        }

        /// <summary>
        /// Layout item holding the hyperlink editor above; stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlHistoricalHealthIdentifiers
        {
            get
            {
                return _LayoutControlHistoricalHealthIdentifiers;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlHistoricalHealthIdentifiers = value;
            }
        }
        /// <summary>
        /// Binding source for client access rows; stored only.
        /// </summary>
        internal virtual System.Windows.Forms.BindingSource ClientAccessBindingSource
        {
            get
            {
                return _ClientAccessBindingSource;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ClientAccessBindingSource = value;
            }
        }

        /// <summary>
        /// teSLK editor and its layout item below are plain pass-throughs.
        /// </summary>
        internal virtual DevExpress.XtraEditors.TextEdit teSLK
        {
            get
            {
                return _teSLK;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teSLK = value;
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem18
        {
            get
            {
                return _LayoutControlItem18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem18 = value;
            }
        }

        /// <summary>
        /// Medicare verify button; btnMedicareVerify_Click is attached to Click, so a click goes to
        /// that handler only while this button is the stored one.
        /// </summary>
        internal virtual DevExpress.XtraEditors.SimpleButton btnMedicareVerify
        {
            get
            {
                return _btnMedicareVerify;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = btnMedicareVerify_Click;
                if (_btnMedicareVerify != null)
                {
                    _btnMedicareVerify.Click -= value_Click;
                }

                // Between the removal and this assignment, neither button holds the handler, so a
                // click raised on another thread in that window would not reach it.
                _btnMedicareVerify = value;
                if (_btnMedicareVerify != null)
                {
                    _btnMedicareVerify.Click += value_Click;
                }
            }
        }

        /// <summary>
        /// Layout item for the verify button; stored only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciMedicareVerify
        {
            get
            {
                return _lciMedicareVerify;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciMedicareVerify = value;
            }
        }
        /// <summary>
        /// Popup container control; assigning it does not link it to any popup editor, since the
        /// setter only stores the reference.
        /// </summary>
        internal virtual DevExpress.XtraEditors.PopupContainerControl ClientAccessPopup
        {
            get
            {
                return _ClientAccessPopup;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ClientAccessPopup = value;
            }
        }

        /// <summary>
        /// Client access key column; the CA-suffixed columns that follow are plain pass-throughs as
        /// well.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientAccessGUID
        {
            get
            {
                return _colClientAccessGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientAccessGUID = value;
            }
        }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientCA
        {
            get
            {
                return _colClientCA;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientCA = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientKeyCA
        {
            get
            {
                return _colClientKeyCA;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientKeyCA = value;
            }
        }
        /// <summary>
        /// User column for client access rows; stored only.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserCA
        {
            get
            {
                return _colUserCA;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colUserCA = value;
            }
        }
    }
}
