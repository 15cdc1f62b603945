// Stand-in for DevExpress.XtraSpellChecker option persistence (DevExpress Spell Checker): the checker's options saved to
// and restored from an XML file or a registry key, and spelling options kept per control.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;
using Microsoft.Win32;

namespace DevExpress.XtraSpellChecker
{
    public partial class SpellChecker
    {
        readonly Dictionary<Control, OptionsSpelling> _controlOptions = new Dictionary<Control, OptionsSpelling>();

        public void SetSpellCheckerOptions(Control control, OptionsSpelling options) { _controlOptions[control] = options; }
        public OptionsSpelling GetSpellCheckerOptions(Control control) { OptionsSpelling o; return _controlOptions.TryGetValue(control, out o) ? o : OptionsSpelling; }

        /// <summary>
        /// Only these nine values are saved and restored. The other OptionsSpelling settings
        /// (IgnoreEmails, IgnoreUrls, IgnoreRepeatedWords and the like), the options kept per
        /// control and the dictionaries are not part of what this stub persists.
        /// </summary>
        Dictionary<string, string> OptionValues()
        {
            return new Dictionary<string, string>
            {
                { "Culture", Culture.Name },
                { "SpellCheckMode", SpellCheckMode.ToString() },
                { "SpellingFormType", SpellingFormType.ToString() },
                { "CheckSelectedTextFirst", OptionsSpelling.CheckSelectedTextFirst.ToString() },
                { "IgnoreUpperCaseWords", OptionsSpelling.IgnoreUpperCaseWords.ToString() },
                { "IgnoreWordsWithNumbers", OptionsSpelling.IgnoreWordsWithNumbers.ToString() },
                { "ShowSpellCheckForm", CheckAsYouTypeOptions.ShowSpellCheckForm.ToString() },
                { "CheckControlsInParentContainer", CheckAsYouTypeOptions.CheckControlsInParentContainer.ToString() },
                { "UnderlineStyle", CheckAsYouTypeOptions.UnderlineStyle.ToString() },
            };
        }

        void ApplyOptionValues(Func<string, string> get)
        {
            Func<string, string> v = k => { var x = get(k); return string.IsNullOrEmpty(x) ? null : x; };
            if (v("Culture") != null) Culture = new CultureInfo(v("Culture"));
            if (v("SpellCheckMode") != null) SpellCheckMode = (SpellCheckMode)Enum.Parse(typeof(SpellCheckMode), v("SpellCheckMode"));
            if (v("SpellingFormType") != null) SpellingFormType = (SpellingFormType)Enum.Parse(typeof(SpellingFormType), v("SpellingFormType"));
            if (v("CheckSelectedTextFirst") != null) OptionsSpelling.CheckSelectedTextFirst = (DefaultBoolean)Enum.Parse(typeof(DefaultBoolean), v("CheckSelectedTextFirst"));
            if (v("IgnoreUpperCaseWords") != null) OptionsSpelling.IgnoreUpperCaseWords = (DefaultBoolean)Enum.Parse(typeof(DefaultBoolean), v("IgnoreUpperCaseWords"));
            if (v("IgnoreWordsWithNumbers") != null) OptionsSpelling.IgnoreWordsWithNumbers = (DefaultBoolean)Enum.Parse(typeof(DefaultBoolean), v("IgnoreWordsWithNumbers"));
            if (v("ShowSpellCheckForm") != null) CheckAsYouTypeOptions.ShowSpellCheckForm = bool.Parse(v("ShowSpellCheckForm"));
            if (v("CheckControlsInParentContainer") != null) CheckAsYouTypeOptions.CheckControlsInParentContainer = bool.Parse(v("CheckControlsInParentContainer"));
            if (v("UnderlineStyle") != null) CheckAsYouTypeOptions.UnderlineStyle = (UnderlineStyle)Enum.Parse(typeof(UnderlineStyle), v("UnderlineStyle"));
        }

        public void SaveToXml(string fileName)
        {
            new XDocument(new XElement("SpellChecker", OptionValues().Select(kv => new XElement(kv.Key, kv.Value)))).Save(fileName);
        }

        public void RestoreFromXML(string fileName)
        {
            var root = XDocument.Load(fileName).Root;
            ApplyOptionValues(k => (string)root.Element(k));
        }

        /// <summary>Saves the options under a key of the current user's registry (a path like "Software\Company\Product\SpellChecker").</summary>
        public void SaveToRegistry(string path)
        {
            using (var key = Registry.CurrentUser.CreateSubKey(path))
                foreach (var kv in OptionValues()) key.SetValue(kv.Key, kv.Value);
        }

        public void RestoreFromRegistry(string path)
        {
            using (var key = Registry.CurrentUser.OpenSubKey(path))
                if (key != null) ApplyOptionValues(k => key.GetValue(k) as string);
        }
    }
}
