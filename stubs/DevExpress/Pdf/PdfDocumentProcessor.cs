// Stand-in for DevExpress.Pdf (DevExpress PDF Document API): opens a PDF with PDFsharp, reads and fills its AcroForm
// fields, saves it (with the permissions asked for when passwords are given) and prints its field values through the
// printing system stand-in.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using PdfSharp.Pdf;
using PdfSharp.Pdf.AcroForms;
using PdfSharp.Pdf.IO;

namespace DevExpress.Pdf
{
    public enum PdfDocumentDataExtractionPermissions { NotAllowed, Accessibility, Allowed }
    public enum PdfDocumentPrintingPermissions { NotAllowed, LowQuality, Allowed }
    public enum PdfDocumentInteractivityPermissions { NotAllowed, FormFillingAndSigning, Allowed }
    public enum PdfDocumentModificationPermissions { NotAllowed, DocumentAssembling, Allowed }

    public partial class PdfEncryptionOptions
    {
        public PdfDocumentDataExtractionPermissions DataExtractionPermissions { get; set; } = PdfDocumentDataExtractionPermissions.Allowed;
        public PdfDocumentPrintingPermissions PrintingPermissions { get; set; } = PdfDocumentPrintingPermissions.Allowed;
        public PdfDocumentInteractivityPermissions InteractivityPermissions { get; set; } = PdfDocumentInteractivityPermissions.Allowed;
        public PdfDocumentModificationPermissions ModificationPermissions { get; set; } = PdfDocumentModificationPermissions.Allowed;
        public string OwnerPasswordString { get; set; }
        public string UserPasswordString { get; set; }
    }

    public partial class PdfSaveOptions
    {
        public PdfEncryptionOptions EncryptionOptions { get; set; }
    }

    public partial class PdfPrinterSettings
    {
        public string PrinterName { get; set; }
    }

    /// <summary>Form field values by name; a field's Value is written into the document by ApplyFormData.</summary>
    public partial class PdfFormData
    {
        readonly Dictionary<string, PdfFormData> _fields;
        internal PdfFormData(Dictionary<string, PdfFormData> fields) { _fields = fields; }
        internal PdfFormData(string name, object value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public object Value { get; set; }
        /// <summary>The field of that name (a new, empty one when the form has none, which ApplyFormData then ignores).</summary>
        public PdfFormData this[string name]
        {
            get
            {
                PdfFormData f;
                if (_fields == null) return null;
                if (!_fields.TryGetValue(name, out f)) _fields[name] = f = new PdfFormData(name, null) { Missing = true };
                return f;
            }
        }
        internal bool Missing { get; private set; }
        public IList<string> GetFieldNames() { return _fields == null ? new List<string>() : _fields.Where(kv => !kv.Value.Missing).Select(kv => kv.Key).ToList(); }
        internal IEnumerable<PdfFormData> Fields { get { return _fields == null ? Enumerable.Empty<PdfFormData>() : _fields.Values; } }
    }

    public partial class PdfDocumentProcessor : IDisposable
    {
        PdfSharp.Pdf.PdfDocument _doc;
        string _path;

        public void LoadDocument(string path) { LoadDocument(path, false); }
        public void LoadDocument(string path, bool detachStream)
        {
            _doc?.Dispose();
            _doc = PdfReader.Open(path, PdfDocumentOpenMode.Modify);
            _path = path;
        }

        IEnumerable<KeyValuePair<string, PdfAcroField>> AllFields()
        {
            var form = _doc?.AcroForm;
            if (form == null) yield break;
            foreach (var name in form.Fields.DescendantNames)
            {
                var f = form.Fields[name];
                if (f != null) yield return new KeyValuePair<string, PdfAcroField>(name, f);
            }
        }

        public PdfFormData GetFormData()
        {
            if (_doc == null) throw new InvalidOperationException("No document is loaded.");
            var fields = new Dictionary<string, PdfFormData>(StringComparer.Ordinal);
            foreach (var kv in AllFields())
            {
                // A checked box always reads "Yes" in this stub; DevExpress gives the box's own
                // on-state name, which a form may define as some other word.
                object v = kv.Value is PdfTextField ? (object)((PdfTextField)kv.Value).Text : kv.Value is PdfCheckBoxField ? (object)(((PdfCheckBoxField)kv.Value).Checked ? "Yes" : "Off") : kv.Value.Value?.ToString();
                fields[kv.Key] = new PdfFormData(kv.Key, v);
            }
            return new PdfFormData(fields);
        }

        /// <summary>Writes the values into the document's fields (text fields take the text; check boxes are on for Yes/On/True).</summary>
        public void ApplyFormData(PdfFormData data)
        {
            var byName = AllFields().ToDictionary(kv => kv.Key, kv => kv.Value);
            foreach (var f in data.Fields.Where(x => !x.Missing))
            {
                PdfAcroField field;
                if (!byName.TryGetValue(f.Name, out field)) continue;
                string text = f.Value is DateTime ? ((DateTime)f.Value).ToString("dd/MM/yyyy") : Convert.ToString(f.Value) ?? string.Empty;
                var tf = field as PdfTextField;
                if (tf != null) { tf.Text = text; continue; }
                var cb = field as PdfCheckBoxField;
                if (cb != null) { cb.Checked = text.Equals("Yes", StringComparison.OrdinalIgnoreCase) || text.Equals("On", StringComparison.OrdinalIgnoreCase) || text.Equals("True", StringComparison.OrdinalIgnoreCase); continue; }
                field.Elements.SetString(PdfAcroField.Keys.V, text);
            }
            // Viewers are asked to redraw the fields, whereas DevExpress writes new appearance
            // streams for the changed fields itself.
            if (_doc.AcroForm != null) _doc.AcroForm.Elements.SetBoolean("/NeedAppearances", true);
        }

        public void SaveDocument(string path) { SaveDocument(path, null); }
        public void SaveDocument(string path, PdfSaveOptions options)
        {
            var enc = options?.EncryptionOptions;
            if (enc != null && (!string.IsNullOrEmpty(enc.OwnerPasswordString) || !string.IsNullOrEmpty(enc.UserPasswordString)))
            {
                var s = _doc.SecuritySettings;
                s.OwnerPassword = enc.OwnerPasswordString ?? string.Empty;
                s.UserPassword = enc.UserPasswordString ?? string.Empty;
                s.PermitPrint = enc.PrintingPermissions != PdfDocumentPrintingPermissions.NotAllowed;
                s.PermitFullQualityPrint = enc.PrintingPermissions == PdfDocumentPrintingPermissions.Allowed;
                s.PermitExtractContent = enc.DataExtractionPermissions == PdfDocumentDataExtractionPermissions.Allowed;
                s.PermitFormsFill = enc.InteractivityPermissions != PdfDocumentInteractivityPermissions.NotAllowed;
                s.PermitAnnotations = enc.InteractivityPermissions == PdfDocumentInteractivityPermissions.Allowed;
                s.PermitModifyDocument = enc.ModificationPermissions == PdfDocumentModificationPermissions.Allowed;
                s.PermitAssembleDocument = enc.ModificationPermissions != PdfDocumentModificationPermissions.NotAllowed;
            }
            _doc.Save(path);
        }

        /// <summary>Prints the document's form: each field with its value, on the stand-in printer.</summary>
        public void Print(PdfPrinterSettings settings)
        {
            // Prints one line of text for each form field, with its name and value, instead of the
            // PDF's rendered pages as the DevExpress processor prints them.
            var ps = new XtraPrinting.PrintingSystem { DocumentName = System.IO.Path.GetFileNameWithoutExtension(_path ?? "Document") };
            var link = new XtraPrinting.Link(ps);
            var fields = GetFormData();
            link.CreateDetailArea += (s, e) =>
            {
                float y = 0;
                foreach (var f in fields.Fields)
                {
                    e.Graph.DrawString(f.Name + ": " + Convert.ToString(f.Value), Color.Black, new RectangleF(0, y, e.Graph.ClientPageSize.Width, 16), XtraPrinting.BorderSide.None);
                    y += 16;
                }
            };
            link.CreateDocument();
            ps.Print(settings?.PrinterName);
        }

        public void Dispose() { _doc?.Dispose(); _doc = null; }
    }
}
