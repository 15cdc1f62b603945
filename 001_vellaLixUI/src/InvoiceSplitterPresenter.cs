using System;
using DevExpress.Xpo;
using vellaLix.Data;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    public class InvoiceSplitterPresenter
    {
        private IInvoiceSplitter _view;

        /// <summary>
        /// Loads the view's data right away, so the view's ClientGUID must already be set when the
        /// presenter is built.
        /// </summary>
        public InvoiceSplitterPresenter(IInvoiceSplitter view)
        {
            _view = view;
            Init();
        }

        private void Init()
        {
            // The unit of work reads from the default XPO data layer with optimistic locking
            // checks turned off.
            UnitOfWork uow = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer) { LockingOption = LockingOption.None };
            _view.ThirdPartyBillerList = vwClientList.GetThirdPartyList(uow);

            Client currentClient = uow.GetObjectByKey<Client>(_view.ClientGUID);

            // A DBNull or empty biller key both mean no third-party biller, and the view gets
            // Guid.Empty.
            if (Information.IsDBNull(currentClient.ThirdPartyBillableGUID) || currentClient.ThirdPartyBillableGUID.Equals(Guid.Empty))
            {
                _view.ThirdPartyGuid = Guid.Empty;
                return;
            }
            else
            {
                _view.ThirdPartyGuid = (Guid)currentClient.ThirdPartyBillableGUID;
            }
        }
    }
}
