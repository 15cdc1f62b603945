/*
 * Loads templates and reminder-type contact types into a view through one shared XPO unit of work,
 * and saves edits only when Update is called. Both lists are bound to the view as soon as the
 * presenter is built.
 */
using DevExpress.Xpo;
namespace vellaLix.UI
{
    public class ReminderTemplatePresenter
    {
        IReminderTemplate _view;
        private XPCollection<vellaLix.Data.ContactTypes> _ContactTypeList;
        private XPCollection<vellaLix.Data.Templates> _ReminderTemplateList;
        private UnitOfWork _uOW = null;

        public ReminderTemplatePresenter(IReminderTemplate view)
        {
            _view = view;
            Init();
        }

        private void Init()
        {
            // The unit of work must exist before the collections below, since each collection is
            // created inside it.
            uOW = new UnitOfWork(XpoDefault.DataLayer);
            ReminderTemplateList = new XPCollection<vellaLix.Data.Templates>(uOW);
            // Only contact types whose ReminderTemplateTypes field equals 1 are loaded.
            ContactTypeList = new XPCollection<vellaLix.Data.ContactTypes>(uOW, vellaLix.Data.ContactTypes.Fields.ReminderTemplateTypes == 1);
            _view.ReminderTemplateList = ReminderTemplateList;
            _view.ContactTypeList = ContactTypeList;

        }

        public XPCollection<vellaLix.Data.ContactTypes> ContactTypeList
        {
            get { return _ContactTypeList; }
            set { _ContactTypeList = value; }
        }

        public XPCollection<vellaLix.Data.Templates> ReminderTemplateList
        {
            get { return _ReminderTemplateList; }
            set { _ReminderTemplateList = value; }
        }

        public UnitOfWork uOW
        {
            get { return _uOW; }
            set { _uOW = value; }
        }

        public void Update()
        {
            // Commits pending changes from both lists in one call.
            uOW.CommitChanges();
        }
        
    }
}
