/*
 * A dialog that collects a description, a category and rich text for a new snippet. The caller
 * passes starting RTF and the category collection, and the constructor loads the editor and binds
 * the lookup to those categories. On OK, the designer's validation rules must pass before the
 * entered values are copied into the public properties and the dialog closes with OK. Callers
 * should read those properties only after an OK result, because Cancel closes without copying
 * anything.
 */
using DevExpress.Xpo;
using vellaLix.Data;
using vellaLix;
using RTF = DevExpress.XtraRichEdit;
using System;
using vellaLix.UI.My;
using System.Linq;

namespace vellaLix.UI
{
    public partial class AddSnippet
    {
        public AddSnippet(string snipTxt, XPCollection<SnippetCategory> snipCats)
        {
            InitializeComponent();
            Icon = My.Resources.Resources.bpa;
            txtSnippetText.RtfText = snipTxt;
            // This replaces the designer's value member, so EditValue holds the category GUID that
            // btnOK_Click casts to Guid.
            ddSnippetCategory.Properties.ValueMember = "SnippetCategoryGUID";
            ddSnippetCategory.Properties.DataSource = snipCats;
            // With exactly one category the property is preset, but the lookup itself is left
            // unchanged, and btnOK_Click later overwrites this value from EditValue.
            if (snipCats.Count == 1)
                SnippetCategoryGuid = snipCats[0].SnippetCategoryGUID;
        }
        private string _SnippetDescription;

        public string SnippetDescription
        {
            get
            {
                return _SnippetDescription;
            }

            set
            {
                _SnippetDescription = value;
            }
        }
        private string _SnippetText;

        public string SnippetText
        {
            get
            {
                return _SnippetText;
            }

            set
            {
                _SnippetText = value;
            }
        }
        private string _SnippetRichText;

        public string SnippetRichText
        {
            get
            {
                return _SnippetRichText;
            }

            set
            {
                _SnippetRichText = value;
            }
        }
        private Guid _SnippetCategoryGuid;

        public Guid SnippetCategoryGuid
        {
            get
            {
                return _SnippetCategoryGuid;
            }

            set
            {
                _SnippetCategoryGuid = value;
            }
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            DxValidationProvider1.Validate();
            // If any control fails validation (a blank description or no category), the dialog
            // stays open and nothing is copied.
            if (DxValidationProvider1.GetInvalidControls().Count <= 0)
            {
                SnippetDescription = txtSnippetDescription.Text;
                // Both plain text and RTF are kept, so callers get either form.
                SnippetText = txtSnippetText.Text;
                SnippetRichText = txtSnippetText.RtfText;
                // A null EditValue becomes Guid.Empty rather than throwing on the cast.
                SnippetCategoryGuid = ddSnippetCategory.EditValue == null ? default(Guid) : (Guid)ddSnippetCategory.EditValue;
                DialogResult = System.Windows.Forms.DialogResult.OK;
                Close();
            }
        }
    }
}
