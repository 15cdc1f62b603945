/*
 * Holds the form's references to its DevExpress editors, bar buttons, popup controls and layout
 * items, each behind an internal virtual property whose setter is marked Synchronized and so runs
 * under a lock on the form instance. For four controls (the two bar buttons, the referral lookup
 * and the practitioner popup edit) the setter also moves the form's event handlers. It
 * unsubscribes them from the control being replaced and subscribes them to the new one, so the
 * handlers follow whichever control the property currently holds. The other setters only store the
 * reference and attach nothing. Getters read the backing field directly, without taking the lock.
 */
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors.Repository;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using vellaLix.MPPresenter;
using vellaLix.MPData;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraBars;

namespace vellaLix.UI
{
    public partial class ClientNew	: DevExpress.XtraEditors.XtraForm, IClientNew, IClientAccess
    {
        /// <summary>
        /// Bar button that drives bbiSaveLayout_ItemClick. The subscription is made in this setter,
        /// so assigning _bbiSaveLayout directly instead of going through the property would store
        /// the button without hooking ItemClick.
        /// </summary>
        internal virtual BarButtonItem bbiSaveLayout
        {
            // This read takes no lock. A caller on another thread can get the new item after the
            // field changes but before its handler has been attached.
            get
            {
                return _bbiSaveLayout;
            }
            // Synchronized on an instance member locks on the form object itself. Two setters of
            // this class therefore cannot interleave their detach and attach steps, and any other
            // code that locks on the form contends with them too.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The method-group conversion builds the delegate once. Delegates made from the
                // same method on the same target compare equal, so the -= below removes a
                // subscription made by an earlier call to this setter.
                ItemClickEventHandler obj = bbiSaveLayout_ItemClick;
                BarButtonItem mBBiSaveLayout = _bbiSaveLayout;
                // This is null on the first assignment, when nothing has been subscribed yet;
                // skipping the removal then avoids dereferencing a missing item.
                if (mBBiSaveLayout != null)
                {
                    // Without this removal a replaced button would keep calling into this form,
                    // and assigning the same button twice would add the handler twice, so one
                    // click would run it twice. Trace for setting X twice: the first set goes from
                    // 0 to 1 subscription; the second removes to 0 and adds back to 1.
                    mBBiSaveLayout.ItemClick -= obj;
                }
                // The field changes only after the old item is detached, so at no point do the old
                // and new items both carry this form's handler.
                _bbiSaveLayout = value;
                // Re-reads the field, which under the lock is equal to value.
                mBBiSaveLayout = _bbiSaveLayout;
                // Assigning null ends here with the old item detached and nothing attached, which
                // releases the button from this form.
                if (mBBiSaveLayout != null)
                {
                    mBBiSaveLayout.ItemClick += obj;
                }
            }
        }

        /// <summary>
        /// Uses the same swap pattern as bbiSaveLayout but is bound to
        /// bbiSaveAsDefaultLayout_ItemClick. The two buttons keep separate handlers, so the two
        /// save actions go through different methods.
        /// </summary>
        internal virtual BarButtonItem bbiSaveAsDefaultLayout
        {
            get
            {
                return _bbiSaveAsDefaultLayout;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Created once so that the removal and the addition use equal delegates.
                ItemClickEventHandler obj = bbiSaveAsDefaultLayout_ItemClick;
                BarButtonItem mBBiSaveAsDefaultLayout = _bbiSaveAsDefaultLayout;
                if (mBBiSaveAsDefaultLayout != null)
                {
                    // Detaches from the outgoing button first, so replacing it, or reassigning the
                    // same one, leaves exactly one subscription.
                    mBBiSaveAsDefaultLayout.ItemClick -= obj;
                }
                _bbiSaveAsDefaultLayout = value;
                mBBiSaveAsDefaultLayout = _bbiSaveAsDefaultLayout;
                if (mBBiSaveAsDefaultLayout != null)
                {
                    mBBiSaveAsDefaultLayout.ItemClick += obj;
                }
            }
        }

        /// <summary>
        /// Referral lookup editor with two subscriptions that move together: ButtonClick on its
        /// Properties repository item, and KeyDown on the editor control itself.
        /// </summary>
        internal virtual LookUpEdit ddReferral
        {
            get
            {
                return _ddReferral;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // ButtonClick is raised for the editor's buttons and is reached through
                // Properties, while KeyDown is a control event. Both delegates are prepared before
                // the old editor is touched.
                ButtonPressedEventHandler obj = ddReferral_Properties_ButtonClick;
                KeyEventHandler mDdReferralKeyDown = ddReferral_KeyDown;
                LookUpEdit mDdReferral = _ddReferral;
                // Both handlers leave the old editor in the same step, so it is never left holding
                // just one of them.
                if (mDdReferral != null)
                {
                    // Properties here belongs to the old editor, so the button handler is detached
                    // from the editor being replaced and not from the new one.
                    mDdReferral.Properties.ButtonClick -= obj;
                    mDdReferral.KeyDown -= mDdReferralKeyDown;
                }
                _ddReferral = value;
                mDdReferral = _ddReferral;
                if (mDdReferral != null)
                {
                    // Subscribing on the new editor after the field is set keeps the pair of
                    // handlers tied to whatever ddReferral returns.
                    mDdReferral.Properties.ButtonClick += obj;
                    mDdReferral.KeyDown += mDdReferralKeyDown;
                }
            }
        }

        /// <summary>
        /// Health identifier text editor. The setter stores the reference only, so, unlike
        /// ddReferral, no handlers move when it is replaced.
        /// </summary>
        internal virtual TextEdit HealthIdentifierTextEdit
        {
            get
            {
                return _HealthIdentifierTextEdit;
            }
            // Even a single field store takes the instance lock, so this setter waits while
            // another property's detach-and-attach swap is running.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HealthIdentifierTextEdit = value;
            }
        }

        /// <summary>
        /// The setter subscribes no Click handler, so, unlike the two bar buttons above, replacing
        /// this button through the property carries no event wiring over to the new one.
        /// </summary>
        internal virtual SimpleButton btnFindHealthIdentifier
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
        /// Status text editor reference. It is a plain store with no events, so it can be swapped
        /// under the lock without any detach step.
        /// </summary>
        internal virtual TextEdit HealthIdentifierStatusTextEdit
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
        /// hiLookup is an HILookupComponent; the setter stores it and subscribes to none of its
        /// events.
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
        /// DVA number editor held as a plain TextEdit, with no handlers attached by this property.
        /// </summary>
        internal virtual TextEdit DVANumberTextEdit
        {
            get
            {
                return _DVANumberTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DVANumberTextEdit = value;
            }
        }

        /// <summary>
        /// Typed as TextEdit, not DateEdit, so code going through this property sees only TextEdit
        /// members; the setter stores it without events.
        /// </summary>
        internal virtual TextEdit MedicareExpiryDate
        {
            get
            {
                return _MedicareExpiryDate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareExpiryDate = value;
            }
        }

        /// <summary>
        /// Medicare number editor; its setter does a plain reference store.
        /// </summary>
        internal virtual TextEdit MedicareNumberTextEdit
        {
            get
            {
                return _MedicareNumberTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareNumberTextEdit = value;
            }
        }

        /// <summary>
        /// A ComboBoxEdit, whose choices live in Properties.Items rather than in a lookup data
        /// source as with the LookUpEdit fields. It is stored without events.
        /// </summary>
        internal virtual ComboBoxEdit MedicareReferenceNumberList
        {
            get
            {
                return _MedicareReferenceNumberList;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareReferenceNumberList = value;
            }
        }

        /// <summary>
        /// The form's DXErrorProvider. The setter swaps only the reference and attaches nothing to
        /// the provider.
        /// </summary>
        internal virtual DXErrorProvider ErrorProvider
        {
            get
            {
                return _ErrorProvider;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ErrorProvider = value;
            }
        }

        /// <summary>
        /// A LookUpEdit like ddReferral, but its setter moves no ButtonClick or KeyDown handler.
        /// </summary>
        internal virtual LookUpEdit ThirdPartyBillLookupEdit
        {
            get
            {
                return _ThirdPartyBillLookupEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ThirdPartyBillLookupEdit = value;
            }
        }

        /// <summary>
        /// A PopupContainerControl is the panel that a PopupContainerEdit shows as its drop-down.
        /// This setter stores it without events.
        /// </summary>
        internal virtual PopupContainerControl ClientAccessPopup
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
        /// Practitioner drop-down whose setter moves the ButtonClick and QueryPopUp handlers from
        /// the old edit to the new one.
        /// </summary>
        internal virtual PopupContainerEdit ddPractitionerList
        {
            get
            {
                return _ddPractitionerList;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler obj = ddPractitionerList_ButtonClick;
                // QueryPopUp takes a CancelEventHandler, so ddPractitionerList_QueryPopUp can set
                // Cancel to keep the popup from opening. If this subscription were lost, the popup
                // would open without that check.
                CancelEventHandler mDdPractitionerListQueryPopUp = ddPractitionerList_QueryPopUp;
                PopupContainerEdit mDdPractitionerList = _ddPractitionerList;
                if (mDdPractitionerList != null)
                {
                    // Both handlers are removed from the old edit so it cannot raise either event
                    // into this form after being replaced.
                    mDdPractitionerList.ButtonClick -= obj;
                    mDdPractitionerList.QueryPopUp -= mDdPractitionerListQueryPopUp;
                }
                _ddPractitionerList = value;
                mDdPractitionerList = _ddPractitionerList;
                if (mDdPractitionerList != null)
                {
                    // ButtonClick covers the edit's buttons; QueryPopUp fires before the drop-down
                    // shows.
                    mDdPractitionerList.ButtonClick += obj;
                    mDdPractitionerList.QueryPopUp += mDdPractitionerListQueryPopUp;
                }
            }
        }

        /// <summary>
        /// An ImageComboBoxEdit, whose items pair a value with an image index; the setter does a
        /// plain reference store.
        /// </summary>
        internal virtual ImageComboBoxEdit ddGender
        {
            get
            {
                return _ddGender;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddGender = value;
            }
        }

        /// <summary>
        /// Layout groups and items are held here so code can reach them. Assigning one changes only
        /// this field, not the item's place in the layout tree.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroupHIService
        {
            get
            {
                return _LayoutControlGroupHIService;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroupHIService = value;
            }
        }

        /// <summary>
        /// Layout item reference; the setter attaches nothing.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem22
        {
            get
            {
                return _LayoutControlItem22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem22 = value;
            }
        }

        /// <summary>
        /// An EmptySpaceItem occupies space in the layout without hosting a control; the setter
        /// only stores it.
        /// </summary>
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem16
        {
            get
            {
                return _EmptySpaceItem16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem16 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem21
        {
            get
            {
                return _LayoutControlItem21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem21 = value;
            }
        }

        /// <summary>
        /// Another plain layout item reference, set under the same instance lock as every other
        /// setter.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem29
        {
            get
            {
                return _LayoutControlItem29;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem29 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem18
        {
            get
            {
                return _EmptySpaceItem18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem18 = value;
            }
        }

        /// <summary>
        /// Layout item for lciPhoto. Replacing it through this setter swaps the field only.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciPhoto
        {
            get
            {
                return _lciPhoto;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciPhoto = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4
        {
            get
            {
                return _LayoutControlGroup4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup4 = value;
            }
        }

        /// <summary>
        /// lcgColumn1 is a layout group; it pairs with lcgColumn2 further down, and each setter
        /// stores its own group independently.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgColumn1
        {
            get
            {
                return _lcgColumn1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lcgColumn1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        /// <summary>
        /// Layout item reference for lciPossibleMatchNote, stored without events.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciPossibleMatchNote
        {
            get
            {
                return _lciPossibleMatchNote;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciPossibleMatchNote = value;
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

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13
        {
            get
            {
                return _LayoutControlItem13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem13 = value;
            }
        }

        /// <summary>
        /// item2 is a LayoutControlGroup like item0 and item1; each is stored independently with no
        /// event wiring.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup item2
        {
            get
            {
                return _item2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _item2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            get
            {
                return _LayoutControlItem10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem10 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem28
        {
            get
            {
                return _LayoutControlItem28;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem28 = value;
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

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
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

        /// <summary>
        /// Layout group reference; the setter does a plain store.
        /// </summary>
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

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
        {
            get
            {
                return _LayoutControlItem11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem11 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            get
            {
                return _LayoutControlItem12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem12 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem19
        {
            get
            {
                return _LayoutControlItem19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem19 = value;
            }
        }

        /// <summary>
        /// Second column group, set independently of lcgColumn1.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgColumn2
        {
            get
            {
                return _lcgColumn2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lcgColumn2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup item1
        {
            get
            {
                return _item1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _item1 = value;
            }
        }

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
        /// Layout item named for the Medicare number, held separately from MedicareNumberTextEdit.
        /// Swapping one does not touch the other.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem MedicareNumberLayoutItem
        {
            get
            {
                return _MedicareNumberLayoutItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareNumberLayoutItem = value;
            }
        }

        /// <summary>
        /// The layout item and the MedicareExpiryDate editor are separate fields, each with its own
        /// setter.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem MedicareExpiryDateLayoutItem
        {
            get
            {
                return _MedicareExpiryDateLayoutItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareExpiryDateLayoutItem = value;
            }
        }

        /// <summary>
        /// The DVA layout item, kept apart from DVANumberTextEdit in the same way.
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

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem30
        {
            get
            {
                return _LayoutControlItem30;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem30 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem16
        {
            get
            {
                return _LayoutControlItem16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem16 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15
        {
            get
            {
                return _LayoutControlItem15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem15 = value;
            }
        }

        /// <summary>
        /// item0 group reference, stored without events.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup item0
        {
            get
            {
                return _item0;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _item0 = value;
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

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        /// <summary>
        /// One of three reminder layout items (SMS, phone, email) held side by side. Each setter
        /// stores its item independently, so replacing one leaves the other two as they were.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciSMSReminder
        {
            get
            {
                return _lciSMSReminder;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciSMSReminder = value;
            }
        }

        /// <summary>
        /// Phone reminder layout item; plain store.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciPhoneReminder
        {
            get
            {
                return _lciPhoneReminder;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciPhoneReminder = value;
            }
        }

        /// <summary>
        /// Email reminder layout item; plain store.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciEmailReminder
        {
            get
            {
                return _lciEmailReminder;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciEmailReminder = value;
            }
        }

        /// <summary>
        /// Health fund number editor. Like the other TextEdit fields, its setter moves no handlers.
        /// </summary>
        internal virtual TextEdit HealthFundNumberTextEdit
        {
            get
            {
                return _HealthFundNumberTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HealthFundNumberTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem31
        {
            get
            {
                return _LayoutControlItem31;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem31 = value;
            }
        }

        /// <summary>
        /// NDIS number editor, stored as a plain TextEdit reference.
        /// </summary>
        internal virtual TextEdit NDISNumberTextEdit
        {
            get
            {
                return _NDISNumberTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NDISNumberTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem32
        {
            get
            {
                return _LayoutControlItem32;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem32 = value;
            }
        }

        /// <summary>
        /// Empty space item; the setter does only the locked field store shared by the plain
        /// properties.
        /// </summary>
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
    }
}
