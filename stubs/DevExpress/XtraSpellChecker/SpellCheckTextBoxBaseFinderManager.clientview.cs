// Stand-in for DevExpress.XtraSpellChecker.Native.SpellCheckTextBoxBaseFinderManager, SimpleTextEditTextController and
// MemoEditTextBoxFinder: which finder class locates the inner text box of which editor class (kept as registered),
// as ClientView registers its memo editor subclass for spell checking.
using System;
using System.Collections.Generic;

namespace DevExpress.XtraSpellChecker.Native
{
    public partial class SpellCheckTextBoxBaseFinderManager
    {
        public static SpellCheckTextBoxBaseFinderManager Default { get; } = new SpellCheckTextBoxBaseFinderManager();
        readonly Dictionary<Type, Type> _map = new Dictionary<Type, Type>();
        public void RegisterClass(Type controlType, Type finderType) { _map[controlType] = finderType; }
        public Type GetFinderType(Type controlType) { Type t; return _map.TryGetValue(controlType, out t) ? t : null; }
    }

    /// <summary>The text controller of a plain text editor.</summary>
    public partial class SimpleTextEditTextController { }

    /// <summary>The finder of a memo editor's inner text box.</summary>
    public partial class MemoEditTextBoxFinder { }
}
