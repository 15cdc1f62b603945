// Stand-in for DevExpress.XtraSpellChecker (DevExpress Spell Checker): checks words against the dictionaries it loads
// (OpenOffice/Hunspell .dic word lists and custom word lists), suggests near words, and asks about each misspelt word
// in a plain spelling form.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraSpellChecker
{
    public enum SpellCheckMode { OnDemand, AsYouType }
    public enum SpellingFormType { Outlook, Word }
    public enum UnderlineStyle { WavyLine, Line }
    /// <summary>What the user chose for a misspelt word (2: change here, 4: change everywhere).</summary>
    public enum SpellCheckOperation { Ignore = 0, IgnoreAll = 1, Change = 2, Delete = 3, ChangeAll = 4, AddToDictionary = 5, Cancel = 6 }

    public partial class AfterCheckWordEventArgs : EventArgs
    {
        public AfterCheckWordEventArgs(object editControl, string originalWord, string changedWord, SpellCheckOperation operation) { EditControl = editControl; OriginalWord = originalWord; ChangedWord = changedWord; Operation = operation; }
        public object EditControl { get; private set; }
        public string OriginalWord { get; private set; }
        public string ChangedWord { get; private set; }
        public SpellCheckOperation Operation { get; private set; }
    }
    public delegate void AfterCheckWordEventHandler(object sender, AfterCheckWordEventArgs e);

    public partial class FormShowingEventArgs : EventArgs
    {
        public bool Handled { get; set; }
    }
    public delegate void FormShowingEventHandler(object sender, FormShowingEventArgs e);

    public partial class OptionsSpelling
    {
        public DefaultBoolean CheckSelectedTextFirst { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean IgnoreUpperCaseWords { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean IgnoreWordsWithNumbers { get; set; } = DefaultBoolean.Default;
    }

    public partial class CheckAsYouTypeOptions
    {
        public bool CheckControlsInParentContainer { get; set; }
        public bool ShowSpellCheckForm { get; set; } = true;
        public UnderlineStyle UnderlineStyle { get; set; }
    }

    /// <summary>A word list: words compared without regard to case.</summary>
    public abstract partial class SpellCheckerDictionaryBase
    {
        internal readonly HashSet<string> Words = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        public string DictionaryPath { get; set; }
        public string AlphabetPath { get; set; }
        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;
        public bool Loaded { get; private set; }
        public int WordCount { get { return Words.Count; } }
        public bool Contains(string word) { return Words.Contains(word); }
        public virtual void Load()
        {
            Words.Clear();
            foreach (var w in ReadWords()) if (w.Length > 0) Words.Add(w);
            Loaded = true;
        }
        protected virtual IEnumerable<string> ReadWords() { return File.ReadAllLines(DictionaryPath, Encoding.UTF8).Select(l => l.Trim()); }
    }

    public partial class SpellCheckerDictionary : SpellCheckerDictionaryBase { }

    /// <summary>An OpenOffice (Hunspell) dictionary: a count line, then word/flags lines. The affix file is kept by path; words are checked as listed.</summary>
    public partial class SpellCheckerOpenOfficeDictionary : SpellCheckerDictionaryBase
    {
        public string GrammarPath { get; set; }
        protected override IEnumerable<string> ReadWords()
        {
            // Only the text before the first '/' of each line is kept and the affix flags are
            // dropped, so a derived form counts as misspelt unless it is listed itself; DevExpress
            // applies the affix rules of the grammar file to such words.
            return File.ReadAllLines(DictionaryPath, Encoding.UTF8).Skip(1).Select(l => l.Split('/')[0].Trim());
        }
    }

    /// <summary>A user's own word list; added words are written back to its file.</summary>
    public partial class SpellCheckerCustomDictionary : SpellCheckerDictionaryBase
    {
        protected override IEnumerable<string> ReadWords() { return File.Exists(DictionaryPath) ? base.ReadWords() : Enumerable.Empty<string>(); }
        public void AddWord(string word)
        {
            if (string.IsNullOrWhiteSpace(word) || !Words.Add(word.Trim())) return;
            if (!string.IsNullOrEmpty(DictionaryPath)) File.AppendAllText(DictionaryPath, word.Trim() + Environment.NewLine, Encoding.UTF8);
        }
    }

    public partial class DictionaryCollection : CollectionBase
    {
        public SpellCheckerDictionaryBase this[int index] { get { return (SpellCheckerDictionaryBase)List[index]; } }
        public int Add(SpellCheckerDictionaryBase dictionary) { return List.Add(dictionary); }
        public void Remove(SpellCheckerDictionaryBase dictionary) { List.Remove(dictionary); }
        internal IEnumerable<SpellCheckerDictionaryBase> Items { get { return List.Cast<SpellCheckerDictionaryBase>(); } }
    }

    /// <summary>Dictionaries shared by every spell checker that uses shared dictionaries.</summary>
    public partial class SharedDictionaryStorage : Component
    {
        internal static readonly List<SharedDictionaryStorage> All = new List<SharedDictionaryStorage>();
        public SharedDictionaryStorage() { lock (All) All.Add(this); }
        public SharedDictionaryStorage(IContainer container) : this() { container?.Add(this); }
        public DictionaryCollection Dictionaries { get; } = new DictionaryCollection();
        protected override void Dispose(bool disposing) { lock (All) All.Remove(this); base.Dispose(disposing); }
    }

    public partial class SpellChecker : Component
    {
        readonly Dictionary<Control, bool> _showMenu = new Dictionary<Control, bool>();
        readonly Dictionary<Control, bool> _canCheck = new Dictionary<Control, bool>();
        readonly HashSet<string> _ignoreAll = new HashSet<string>(StringComparer.OrdinalIgnoreCase);

        public SpellChecker() { }
        public SpellChecker(IContainer container) { container?.Add(this); }

        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;
        public SpellingFormType SpellingFormType { get; set; }
        public SpellCheckMode SpellCheckMode { get; set; }
        public bool UseSharedDictionaries { get; set; } = true;
        public Control ParentContainer { get; set; }
        public OptionsSpelling OptionsSpelling { get; } = new OptionsSpelling();
        public CheckAsYouTypeOptions CheckAsYouTypeOptions { get; } = new CheckAsYouTypeOptions();
        public DictionaryCollection Dictionaries { get; } = new DictionaryCollection();

        public event AfterCheckWordEventHandler AfterCheckWord;
        public event FormShowingEventHandler SpellingFormShowing;
        public event FormShowingEventHandler CheckCompleteFormShowing;

        public void SetShowSpellCheckMenu(Control control, bool value) { _showMenu[control] = value; }
        public bool GetShowSpellCheckMenu(Control control) { bool v; return _showMenu.TryGetValue(control, out v) && v; }
        public void SetCanCheckText(Control control, bool value) { _canCheck[control] = value; }
        public bool GetCanCheckText(Control control) { bool v; return !_canCheck.TryGetValue(control, out v) || v; }

        IEnumerable<SpellCheckerDictionaryBase> ActiveDictionaries
        {
            get
            {
                IEnumerable<SpellCheckerDictionaryBase> d = Dictionaries.Items;
                if (UseSharedDictionaries) lock (SharedDictionaryStorage.All) d = d.Concat(SharedDictionaryStorage.All.SelectMany(s => s.Dictionaries.Items).ToList());
                return d.Where(x => x.Loaded);
            }
        }

        /// <summary>True when a loaded dictionary has the word (numbers and words already ignored pass).</summary>
        public bool IsMisspelledWord(string word)
        {
            if (string.IsNullOrEmpty(word) || word.Any(char.IsDigit) || _ignoreAll.Contains(word)) return false;
            var dicts = ActiveDictionaries.ToList();
            if (dicts.Count == 0) return false;
            return !dicts.Any(d => d.Contains(word) || d.Contains(word.TrimEnd('\'', 's')) && word.EndsWith("'s"));
        }

        /// <summary>Dictionary words one or two edits away, nearest first.</summary>
        public List<string> GetSuggestions(string word)
        {
            return ActiveDictionaries.SelectMany(d => d.Words).Distinct(StringComparer.OrdinalIgnoreCase)
                .Select(w => new { w, d = Distance(word.ToLowerInvariant(), w.ToLowerInvariant()) })
                .Where(x => x.d <= 2).OrderBy(x => x.d).ThenBy(x => x.w).Take(8).Select(x => x.w).ToList();
        }

        static int Distance(string a, string b)
        {
            if (Math.Abs(a.Length - b.Length) > 2) return 3;
            var d = new int[a.Length + 1, b.Length + 1];
            for (int i = 0; i <= a.Length; i++) d[i, 0] = i;
            for (int j = 0; j <= b.Length; j++) d[0, j] = j;
            for (int i = 1; i <= a.Length; i++)
                for (int j = 1; j <= b.Length; j++)
                    d[i, j] = Math.Min(Math.Min(d[i - 1, j] + 1, d[i, j - 1] + 1), d[i - 1, j - 1] + (a[i - 1] == b[j - 1] ? 0 : 1));
            return d[a.Length, b.Length];
        }

        /// <summary>Checks a text word by word; each misspelt word is put to the user in the spelling form. Returns the corrected text.</summary>
        public string Check(string text) { return CheckText(null, text ?? string.Empty); }

        /// <summary>Checks a control's text and writes the corrections back.</summary>
        public void Check(Control control)
        {
            if (control == null || !GetCanCheckText(control)) return;
            var rich = control as XtraRichEdit.RichEditControl;
            // For a rich edit control, a chosen change or change-all is only reported through
            // AfterCheckWord and the document text is left as it was, unlike DevExpress, which
            // replaces the misspelt words in the control.
            if (rich != null) { CheckRich(rich); return; }
            string result = CheckText(control, control.Text);
            if (result != control.Text) control.Text = result;
        }

        public void CheckContainer(Control container)
        {
            if (container == null) return;
            foreach (Control c in container.Controls)
            {
                if (c is TextBoxBase || c is XtraRichEdit.RichEditControl) Check(c);
                else CheckContainer(c);
            }
        }
        public void CheckContainer() { CheckContainer(ParentContainer); }

        void CheckRich(XtraRichEdit.RichEditControl rich)
        {
            var doc = rich.Document;
            foreach (var m in Regex.Matches(doc.Text, @"[\p{L}']+").Cast<Match>().ToList())
            {
                if (!IsMisspelledWord(m.Value)) continue;
                var found = doc.FindAll(m.Value, XtraRichEdit.API.Native.SearchOptions.WholeWord | XtraRichEdit.API.Native.SearchOptions.CaseSensitive);
                if (found.Length == 0) continue;
                string change; SpellCheckOperation op;
                if (!Ask(m.Value, out change, out op)) break;
                if (op == SpellCheckOperation.Change || op == SpellCheckOperation.ChangeAll) AfterCheckWord?.Invoke(this, new AfterCheckWordEventArgs(rich, m.Value, change, op));
            }
            Complete();
        }

        string CheckText(Control control, string text)
        {
            var sb = new StringBuilder();
            int last = 0;
            var changeAll = new Dictionary<string, string>(StringComparer.Ordinal);
            bool cancelled = false;
            foreach (Match m in Regex.Matches(text, @"[\p{L}']+"))
            {
                sb.Append(text, last, m.Index - last);
                last = m.Index + m.Length;
                string word = m.Value, replacement;
                if (changeAll.TryGetValue(word, out replacement)) { sb.Append(replacement); continue; }
                if (cancelled || !IsMisspelledWord(word)) { sb.Append(word); continue; }
                string change; SpellCheckOperation op;
                if (!Ask(word, out change, out op)) { cancelled = true; sb.Append(word); continue; }
                if (op == SpellCheckOperation.ChangeAll) changeAll[word] = change;
                sb.Append(op == SpellCheckOperation.Change || op == SpellCheckOperation.ChangeAll ? change : word);
                AfterCheckWord?.Invoke(this, new AfterCheckWordEventArgs(control, word, op == SpellCheckOperation.Change || op == SpellCheckOperation.ChangeAll ? change : word, op));
            }
            sb.Append(text, last, text.Length - last);
            if (!cancelled) Complete();
            return sb.ToString();
        }

        void Complete()
        {
            var e = new FormShowingEventArgs();
            CheckCompleteFormShowing?.Invoke(this, e);
            if (!e.Handled && Environment.UserInteractive && SystemInformation.UserInteractive) MessageBox.Show("The spelling check is complete.", "Spelling");
        }

        /// <summary>Puts one word to the user; False when the check is cancelled.</summary>
        bool Ask(string word, out string change, out SpellCheckOperation op)
        {
            change = word; op = SpellCheckOperation.Ignore;
            var e = new FormShowingEventArgs();
            SpellingFormShowing?.Invoke(this, e);
            if (e.Handled) return true;
            using (var form = new SpellingForm(word, GetSuggestions(word)))
            {
                if (form.ShowDialog() != DialogResult.OK) { op = SpellCheckOperation.Cancel; return false; }
                op = form.Operation;
                change = form.Replacement;
                if (op == SpellCheckOperation.IgnoreAll) _ignoreAll.Add(word);
                if (op == SpellCheckOperation.AddToDictionary) { var custom = ActiveDictionaries.OfType<SpellCheckerCustomDictionary>().FirstOrDefault(); if (custom != null) custom.AddWord(word); else _ignoreAll.Add(word); }
                return true;
            }
        }

        sealed class SpellingForm : Form
        {
            readonly TextBox _text;
            public SpellCheckOperation Operation { get; private set; }
            public string Replacement { get { return _text.Text; } }
            public SpellingForm(string word, List<string> suggestions)
            {
                Text = "Spelling"; Width = 420; Height = 300; StartPosition = FormStartPosition.CenterScreen;
                var label = new Label { Text = "Not in dictionary: " + word, Dock = DockStyle.Top, Height = 24 };
                _text = new TextBox { Text = suggestions.FirstOrDefault() ?? word, Dock = DockStyle.Top };
                var list = new ListBox { Dock = DockStyle.Fill };
                list.Items.AddRange(suggestions.Cast<object>().ToArray());
                list.SelectedIndexChanged += (s, e) => { if (list.SelectedItem != null) _text.Text = (string)list.SelectedItem; };
                var bar = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 34 };
                Action<string, SpellCheckOperation> add = (caption, op) => { var b = new Button { Text = caption, AutoSize = true }; b.Click += (s, e) => { Operation = op; DialogResult = DialogResult.OK; }; bar.Controls.Add(b); };
                add("Ignore", SpellCheckOperation.Ignore); add("Ignore All", SpellCheckOperation.IgnoreAll); add("Change", SpellCheckOperation.Change); add("Change All", SpellCheckOperation.ChangeAll); add("Add", SpellCheckOperation.AddToDictionary);
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel }; bar.Controls.Add(cancel); CancelButton = cancel;
                Controls.Add(list); Controls.Add(_text); Controls.Add(label); Controls.Add(bar);
            }
        }
    }
}

namespace DevExpress.XtraSpellChecker.Native
{
    /// <summary>Which text controller class checks which control class (kept as registered).</summary>
    public partial class SpellCheckTextControllersManager
    {
        public static SpellCheckTextControllersManager Default { get; } = new SpellCheckTextControllersManager();
        readonly Dictionary<Type, Type> _map = new Dictionary<Type, Type>();
        public void RegisterClass(Type controlType, Type controllerType) { _map[controlType] = controllerType; }
        public Type GetControllerType(Type controlType) { Type t; return _map.TryGetValue(controlType, out t) ? t : null; }
    }
}

namespace DevExpress.XtraRichEdit.SpellChecker
{
    /// <summary>The spell-check text controller registered for rich edit controls.</summary>
    public partial class RichEditSpellCheckController { }
}
