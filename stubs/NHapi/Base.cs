// Stand-in for NHapi.Base (HL7 v2 library): the model base types and the pipe encoder
// (PipeParser.Encode, EncodingCharacters) as HL7_VelviTia uses them. Values are kept in
// fields, components and sub-components and encoded in HL7 v2 pipe format with escaping.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace NHapi.Base.Model
{
    public interface IMessage { }

    /// <summary>A value in a field: a primitive, a composite or Varies.</summary>
    public interface IType
    {
        /// <summary>The encoded value; level 0 is a field (components split by ^), 1 a component (split by &amp;).</summary>
        string Encode(NHapi.Base.Parser.EncodingCharacters enc, int level);
    }

    public abstract class AbstractPrimitive : IType
    {
        protected AbstractPrimitive(IMessage message) { }
        public string Value { get; set; }
        public string Encode(NHapi.Base.Parser.EncodingCharacters enc, int level) => enc.Escape(Value);
    }

    public abstract class AbstractComposite : IType
    {
        private readonly IType[] _components;
        protected AbstractComposite(IMessage message, params Func<IType>[] components)
        {
            Message = message;
            _components = components.Select(c => c()).ToArray();
        }
        protected IMessage Message { get; }
        protected T Component<T>(int number) where T : IType => (T)_components[number - 1];
        public string Encode(NHapi.Base.Parser.EncodingCharacters enc, int level)
        {
            if (level >= 2) return _components[0].Encode(enc, level);
            var sep = level == 0 ? enc.ComponentSeparator : enc.SubcomponentSeparator;
            return string.Join(sep.ToString(), _components.Select(c => c.Encode(enc, level + 1))).TrimEnd(sep);
        }
    }

    /// <summary>A field whose type the segment leaves open (OBX-5): it encodes what Data holds.</summary>
    public class Varies : IType
    {
        public Varies(IMessage message) { }
        public IType Data { get; set; }
        public string Encode(NHapi.Base.Parser.EncodingCharacters enc, int level) => Data == null ? "" : Data.Encode(enc, level);
    }

    /// <summary>A segment: numbered fields, each with its repetitions, made when first asked for.</summary>
    public abstract class AbstractSegment
    {
        private readonly List<IType>[] _fields;
        private readonly Func<IType>[] _makers;
        protected AbstractSegment(IMessage message, string name, params Func<IMessage, IType>[] fields)
        {
            Message = message;
            Name = name;
            _makers = fields.Select(f => (Func<IType>)(() => f(message))).ToArray();
            _fields = new List<IType>[fields.Length];
        }
        public IMessage Message { get; }
        public string Name { get; }

        protected T Field<T>(int number, int repetition = 0) where T : IType
        {
            var reps = _fields[number - 1] ?? (_fields[number - 1] = new List<IType>());
            while (reps.Count <= repetition) reps.Add(_makers[number - 1]());
            return (T)reps[repetition];
        }

        /// <summary>The fields after the segment name, encoded; trailing empty fields are left off.</summary>
        protected virtual IEnumerable<string> EncodeFields(NHapi.Base.Parser.EncodingCharacters enc, int from)
        {
            for (var i = from; i < _fields.Length; i++)
                yield return _fields[i] == null ? "" : string.Join(enc.RepetitionSeparator.ToString(), _fields[i].Select(t => t.Encode(enc, 0)));
        }

        public virtual string Encode(NHapi.Base.Parser.EncodingCharacters enc)
        {
            var fields = EncodeFields(enc, 0).ToList();
            while (fields.Count > 0 && fields[fields.Count - 1].Length == 0) fields.RemoveAt(fields.Count - 1);
            return fields.Count == 0 ? null : Name + enc.FieldSeparator + string.Join(enc.FieldSeparator.ToString(), fields);
        }
    }

    /// <summary>A group of segments and groups, encoded in order; segments left empty are not written.</summary>
    public abstract class AbstractGroup : IMessage
    {
        private readonly List<Func<IEnumerable<object>>> _parts = new List<Func<IEnumerable<object>>>();
        protected void Part(Func<IEnumerable<object>> part) => _parts.Add(part);
        protected static IEnumerable<object> One(object o) { if (o != null) yield return o; }

        internal IEnumerable<string> EncodeSegments(NHapi.Base.Parser.EncodingCharacters enc)
        {
            foreach (var part in _parts)
                foreach (var o in part())
                {
                    if (o is AbstractSegment s) { var text = s.Encode(enc); if (text != null) yield return text; }
                    else if (o is AbstractGroup g) foreach (var text in g.EncodeSegments(enc)) yield return text;
                }
        }

        /// <summary>Repetition i of a repeating part, made (with the ones before it) when first asked for.</summary>
        protected static T Repetition<T>(List<T> list, int i, Func<T> make)
        {
            while (list.Count <= i) list.Add(make());
            return list[i];
        }
    }

    public abstract class AbstractMessage : AbstractGroup { }
}

namespace NHapi.Base.Parser
{
    using NHapi.Base.Model;

    /// <summary>The five delimiters of an HL7 v2 message and the escaping of text values.</summary>
    public class EncodingCharacters
    {
        public EncodingCharacters(char fieldSeparator, char componentSeparator, char repetitionSeparator, char escapeCharacter, char subcomponentSeparator)
        {
            FieldSeparator = fieldSeparator;
            ComponentSeparator = componentSeparator;
            RepetitionSeparator = repetitionSeparator;
            EscapeCharacter = escapeCharacter;
            SubcomponentSeparator = subcomponentSeparator;
        }
        public char FieldSeparator { get; }
        public char ComponentSeparator { get; }
        public char RepetitionSeparator { get; }
        public char EscapeCharacter { get; }
        public char SubcomponentSeparator { get; }

        public override string ToString() => new string(new[] { ComponentSeparator, RepetitionSeparator, EscapeCharacter, SubcomponentSeparator });

        /// <summary>
        /// Delimiters in text become \F\ \S\ \R\ \T\ \E\, a carriage return \X000d\; escape
        /// sequences already in the text (\E\, \.br\, \X..\ …) are kept as they are.
        /// </summary>
        public string Escape(string text)
        {
            if (string.IsNullOrEmpty(text)) return "";
            var e = EscapeCharacter.ToString();
            var sequence = new Regex("^" + Regex.Escape(e) + @"(?:[EFSTRHN]|\.br|\.sp\d*|\.in[+-]?\d*|\.ti[+-]?\d*|\.sk\d*|\.ce|\.fi|\.nf|X[0-9A-Fa-f]+)" + Regex.Escape(e));
            var sb = new StringBuilder();
            for (var i = 0; i < text.Length; i++)
            {
                var c = text[i];
                if (c == EscapeCharacter)
                {
                    var m = sequence.Match(text.Substring(i));
                    if (m.Success) { sb.Append(m.Value); i += m.Length - 1; }
                    else sb.Append(e + "E" + e);
                }
                else if (c == FieldSeparator) sb.Append(e + "F" + e);
                else if (c == ComponentSeparator) sb.Append(e + "S" + e);
                else if (c == RepetitionSeparator) sb.Append(e + "R" + e);
                else if (c == SubcomponentSeparator) sb.Append(e + "T" + e);
                else if (c == '\r') sb.Append(e + "X000d" + e);
                else sb.Append(c);
            }
            return sb.ToString();
        }
    }

    /// <summary>The HL7 v2 "pipe" (ER7) encoding: one segment a line, ended by a carriage return.</summary>
    public class PipeParser
    {
        public static string Encode(IMessage message, EncodingCharacters encodingChars)
        {
            var group = (AbstractGroup)message;
            return string.Join("\r", group.EncodeSegments(encodingChars)) + "\r";
        }
    }
}
