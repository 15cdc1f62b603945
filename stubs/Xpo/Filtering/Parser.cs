// Stand-in for the DevExpress.Data.Filtering criteria language: parses criteria strings into operator objects and writes them back.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace DevExpress.Data.Filtering.Helpers
{
    enum TokenKind { End, Property, Identifier, Value, Parameter, Op, LParen, RParen, Comma, Dot, LBracketCondition }

    class Token
    {
        public TokenKind Kind;
        public string Text;
        public object Value;
        public override string ToString() { return Kind + ":" + Text; }
    }

    public class CriteriaParser
    {
        readonly List<Token> tokens = new List<Token>();
        readonly object[] parameters;
        int pos, paramIndex;

        CriteriaParser(string text, object[] parameters)
        {
            this.parameters = parameters ?? new object[0];
            Tokenize(text);
        }

        public static CriteriaOperator Parse(string text, object[] parameters)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            var p = new CriteriaParser(text, parameters);
            var result = p.ParseOr();
            if (p.Peek.Kind != TokenKind.End) throw new CriteriaParserException("Unexpected '" + p.Peek.Text + "' in criteria: " + text);
            return result;
        }

        // ---------- tokenizer ----------

        void Tokenize(string s)
        {
            int i = 0;
            while (i < s.Length)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '[')
                {
                    int depth = 0, j = i;
                    var sb = new StringBuilder();
                    for (j = i + 1; j < s.Length; j++)
                    {
                        if (s[j] == '[') depth++;
                        if (s[j] == ']') { if (depth == 0) break; depth--; }
                        sb.Append(s[j]);
                    }
                    if (j >= s.Length) throw new CriteriaParserException("Missing ']' in criteria: " + s);
                    var prev = tokens.Count > 0 ? tokens[tokens.Count - 1] : null;
                    bool condition = prev != null && (prev.Kind == TokenKind.Property
                        || prev.Kind == TokenKind.Identifier && !keywords.Contains(prev.Text));
                    tokens.Add(new Token { Kind = condition ? TokenKind.LBracketCondition : TokenKind.Property, Text = sb.ToString() });
                    i = j + 1;
                    continue;
                }
                if (c == '\'')
                {
                    var sb = new StringBuilder();
                    int j = i + 1;
                    while (true)
                    {
                        if (j >= s.Length) throw new CriteriaParserException("Unterminated string in criteria: " + s);
                        if (s[j] == '\'') { if (j + 1 < s.Length && s[j + 1] == '\'') { sb.Append('\''); j += 2; continue; } break; }
                        sb.Append(s[j]); j++;
                    }
                    var str = sb.ToString();
                    object v = str;
                    if (j + 1 < s.Length && s[j + 1] == 'c' && str.Length == 1) { v = str[0]; j++; }
                    tokens.Add(new Token { Kind = TokenKind.Value, Text = str, Value = v });
                    i = j + 1;
                    continue;
                }
                if (c == '#')
                {
                    int j = s.IndexOf('#', i + 1);
                    if (j < 0) throw new CriteriaParserException("Unterminated date in criteria: " + s);
                    var txt = s.Substring(i + 1, j - i - 1);
                    tokens.Add(new Token { Kind = TokenKind.Value, Text = txt, Value = DateTime.Parse(txt, CultureInfo.InvariantCulture) });
                    i = j + 1;
                    continue;
                }
                if (c == '{')
                {
                    int j = s.IndexOf('}', i + 1);
                    if (j < 0) throw new CriteriaParserException("Unterminated guid in criteria: " + s);
                    tokens.Add(new Token { Kind = TokenKind.Value, Text = s.Substring(i, j - i + 1), Value = new Guid(s.Substring(i + 1, j - i - 1)) });
                    i = j + 1;
                    continue;
                }
                if (char.IsDigit(c) || c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1]))
                {
                    int j = i;
                    while (j < s.Length && (char.IsDigit(s[j]) || s[j] == '.' && j + 1 < s.Length && char.IsDigit(s[j + 1]))) j++;
                    if (j < s.Length && (s[j] == 'e' || s[j] == 'E') && j + 1 < s.Length && (char.IsDigit(s[j + 1]) || s[j + 1] == '-' || s[j + 1] == '+'))
                    {
                        j += 2;
                        while (j < s.Length && char.IsDigit(s[j])) j++;
                    }
                    var num = s.Substring(i, j - i);
                    object v;
                    char suffix = j < s.Length ? char.ToLowerInvariant(s[j]) : '\0';
                    if (suffix == 'm') { v = decimal.Parse(num, NumberStyles.Float, CultureInfo.InvariantCulture); j++; }
                    else if (suffix == 'f') { v = float.Parse(num, CultureInfo.InvariantCulture); j++; }
                    else if (suffix == 'l') { v = long.Parse(num, CultureInfo.InvariantCulture); j++; }
                    else if (num.Contains(".") || num.Contains("e") || num.Contains("E")) v = double.Parse(num, NumberStyles.Float, CultureInfo.InvariantCulture);
                    else { long l = long.Parse(num, CultureInfo.InvariantCulture); v = l >= int.MinValue && l <= int.MaxValue ? (object)(int)l : l; }
                    tokens.Add(new Token { Kind = TokenKind.Value, Text = num, Value = v });
                    i = j;
                    continue;
                }
                if (char.IsLetter(c) || c == '_' || c == '^' && i + 1 < s.Length && s[i + 1] == '.')
                {
                    int j = i;
                    if (c == '^') j += 2;
                    while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '_')) j++;
                    tokens.Add(new Token { Kind = TokenKind.Identifier, Text = s.Substring(i, j - i) });
                    i = j;
                    continue;
                }
                if (c == '?')
                {
                    int j = i + 1;
                    while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '_')) j++;
                    tokens.Add(new Token { Kind = TokenKind.Parameter, Text = s.Substring(i + 1, j - i - 1) });
                    i = j;
                    continue;
                }
                if (c == '@')
                {
                    int j = i + 1;
                    while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '_')) j++;
                    tokens.Add(new Token { Kind = TokenKind.Parameter, Text = s.Substring(i + 1, j - i - 1) });
                    i = j;
                    continue;
                }
                if (c == '(') { tokens.Add(new Token { Kind = TokenKind.LParen, Text = "(" }); i++; continue; }
                if (c == ')') { tokens.Add(new Token { Kind = TokenKind.RParen, Text = ")" }); i++; continue; }
                if (c == ',') { tokens.Add(new Token { Kind = TokenKind.Comma, Text = "," }); i++; continue; }
                if (c == '.') { tokens.Add(new Token { Kind = TokenKind.Dot, Text = "." }); i++; continue; }
                string two = i + 1 < s.Length ? s.Substring(i, 2) : null;
                if (two == "<>" || two == "!=" || two == "==" || two == "<=" || two == ">=" || two == "&&" || two == "||")
                {
                    tokens.Add(new Token { Kind = TokenKind.Op, Text = two }); i += 2; continue;
                }
                if ("=<>+-*/%&|^~!".IndexOf(c) >= 0) { tokens.Add(new Token { Kind = TokenKind.Op, Text = c.ToString() }); i++; continue; }
                throw new CriteriaParserException("Unexpected character '" + c + "' in criteria: " + s);
            }
            tokens.Add(new Token { Kind = TokenKind.End, Text = "<end>" });
        }

        static readonly HashSet<string> keywords = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
            { "And", "Or", "Not", "Is", "Null", "In", "Between", "Like", "True", "False" };

        Token Peek { get { return tokens[pos]; } }
        Token PeekAt(int n) { return pos + n < tokens.Count ? tokens[pos + n] : tokens[tokens.Count - 1]; }
        Token Next() { return tokens[pos++]; }
        bool IsWord(Token t, string word) { return t.Kind == TokenKind.Identifier && string.Equals(t.Text, word, StringComparison.OrdinalIgnoreCase); }
        bool IsOp(Token t, string op) { return t.Kind == TokenKind.Op && t.Text == op; }
        void Expect(TokenKind kind)
        {
            if (Peek.Kind != kind) throw new CriteriaParserException("Expected " + kind + " but found '" + Peek.Text + "'");
            pos++;
        }

        // ---------- grammar ----------

        CriteriaOperator ParseOr()
        {
            var left = ParseAnd();
            var list = new List<CriteriaOperator> { left };
            while (IsWord(Peek, "Or") || IsOp(Peek, "||")) { Next(); list.Add(ParseAnd()); }
            return list.Count == 1 ? left : new GroupOperator(GroupOperatorType.Or, list);
        }

        CriteriaOperator ParseAnd()
        {
            var left = ParseNot();
            var list = new List<CriteriaOperator> { left };
            while (IsWord(Peek, "And") || IsOp(Peek, "&&")) { Next(); list.Add(ParseNot()); }
            return list.Count == 1 ? left : new GroupOperator(GroupOperatorType.And, list);
        }

        CriteriaOperator ParseNot()
        {
            if (IsWord(Peek, "Not") || IsOp(Peek, "!")) { Next(); return new UnaryOperator(UnaryOperatorType.Not, ParseNot()); }
            return ParseComparison();
        }

        static readonly Dictionary<string, BinaryOperatorType> comparisons = new Dictionary<string, BinaryOperatorType>
        {
            { "=", BinaryOperatorType.Equal }, { "==", BinaryOperatorType.Equal }, { "<>", BinaryOperatorType.NotEqual }, { "!=", BinaryOperatorType.NotEqual },
            { "<", BinaryOperatorType.Less }, { ">", BinaryOperatorType.Greater }, { "<=", BinaryOperatorType.LessOrEqual }, { ">=", BinaryOperatorType.GreaterOrEqual },
        };

        CriteriaOperator ParseComparison()
        {
            var left = ParseAdditive();
            var t = Peek;
            BinaryOperatorType type;
            if (t.Kind == TokenKind.Op && comparisons.TryGetValue(t.Text, out type)) { Next(); return new BinaryOperator(left, ParseAdditive(), type); }
            bool not = false;
            if (IsWord(t, "Not") && (IsWord(PeekAt(1), "Like") || IsWord(PeekAt(1), "In") || IsWord(PeekAt(1), "Between"))) { Next(); not = true; t = Peek; }
            CriteriaOperator result = null;
            if (IsWord(t, "Like")) { Next(); result = new BinaryOperator(left, ParseAdditive(), BinaryOperatorType.Like); }
            else if (IsWord(t, "In"))
            {
                Next(); Expect(TokenKind.LParen);
                var items = new List<CriteriaOperator>();
                if (Peek.Kind != TokenKind.RParen)
                {
                    items.Add(ParseOr());
                    while (Peek.Kind == TokenKind.Comma) { Next(); items.Add(ParseOr()); }
                }
                Expect(TokenKind.RParen);
                result = new InOperator(left, items.ToArray());
            }
            else if (IsWord(t, "Between"))
            {
                Next(); Expect(TokenKind.LParen);
                var a = ParseOr(); Expect(TokenKind.Comma); var b = ParseOr(); Expect(TokenKind.RParen);
                result = new BetweenOperator(left, a, b);
            }
            else if (IsWord(t, "Is"))
            {
                Next();
                if (IsWord(Peek, "Not")) { Next(); not = true; }
                if (!IsWord(Peek, "Null")) throw new CriteriaParserException("Expected Null after Is");
                Next();
                result = new UnaryOperator(UnaryOperatorType.IsNull, left);
            }
            else return left;
            return not ? new UnaryOperator(UnaryOperatorType.Not, result) : result;
        }

        CriteriaOperator ParseAdditive()
        {
            var left = ParseMultiplicative();
            while (true)
            {
                var t = Peek;
                BinaryOperatorType type;
                if (IsOp(t, "+")) type = BinaryOperatorType.Plus;
                else if (IsOp(t, "-")) type = BinaryOperatorType.Minus;
                else if (IsOp(t, "&")) type = BinaryOperatorType.BitwiseAnd;
                else if (IsOp(t, "|")) type = BinaryOperatorType.BitwiseOr;
                else if (IsOp(t, "^")) type = BinaryOperatorType.BitwiseXor;
                else return left;
                Next();
                left = new BinaryOperator(left, ParseMultiplicative(), type);
            }
        }

        CriteriaOperator ParseMultiplicative()
        {
            var left = ParseUnary();
            while (true)
            {
                var t = Peek;
                BinaryOperatorType type;
                if (IsOp(t, "*")) type = BinaryOperatorType.Multiply;
                else if (IsOp(t, "/")) type = BinaryOperatorType.Divide;
                else if (IsOp(t, "%")) type = BinaryOperatorType.Modulo;
                else return left;
                Next();
                left = new BinaryOperator(left, ParseUnary(), type);
            }
        }

        CriteriaOperator ParseUnary()
        {
            if (IsOp(Peek, "-"))
            {
                Next();
                var operand = ParseUnary();
                var v = operand as OperandValue;
                if (!ReferenceEquals(v, null) && !(v is OperandParameter) && v.Value != null && IsNumber(v.Value))
                    return new OperandValue(Negate(v.Value));
                return new UnaryOperator(UnaryOperatorType.Minus, operand);
            }
            if (IsOp(Peek, "+")) { Next(); return new UnaryOperator(UnaryOperatorType.Plus, ParseUnary()); }
            if (IsOp(Peek, "~")) { Next(); return new UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary()); }
            return ParsePrimary();
        }

        static bool IsNumber(object v) { return v is int || v is long || v is double || v is decimal || v is float; }
        static object Negate(object v)
        {
            if (v is int) return -(int)v;
            if (v is long) return -(long)v;
            if (v is double) return -(double)v;
            if (v is float) return -(float)v;
            return -(decimal)v;
        }

        static readonly string[] aggregateNames = { "Exists", "Count", "Max", "Min", "Avg", "Sum", "Single" };
        static bool IsAggregateName(string s) { return aggregateNames.Any(a => string.Equals(a, s, StringComparison.OrdinalIgnoreCase)); }

        CriteriaOperator ParsePrimary()
        {
            var t = Peek;
            switch (t.Kind)
            {
                case TokenKind.Value: Next(); return new OperandValue(t.Value);
                case TokenKind.Parameter:
                    {
                        Next();
                        object v = paramIndex < parameters.Length ? parameters[paramIndex] : null;
                        if (paramIndex >= parameters.Length && string.IsNullOrEmpty(t.Text)) throw new CriteriaParserException("Not enough parameters for the criteria");
                        paramIndex++;
                        if (v is CriteriaOperator) return (CriteriaOperator)v;
                        return string.IsNullOrEmpty(t.Text) ? new OperandValue(v) : new OperandParameter(t.Text, v);
                    }
                case TokenKind.LParen:
                    {
                        Next();
                        var inner = ParseOr();
                        Expect(TokenKind.RParen);
                        return inner;
                    }
                case TokenKind.Property:
                    Next();
                    return ParsePropertyTail(t.Text);
                case TokenKind.Identifier:
                    {
                        if (IsWord(t, "True")) { Next(); return new OperandValue(true); }
                        if (IsWord(t, "False")) { Next(); return new OperandValue(false); }
                        if (IsWord(t, "Null")) { Next(); return new OperandValue(null); }
                        if (PeekAt(1).Kind == TokenKind.LParen)
                        {
                            Next(); Next();
                            var args = new List<CriteriaOperator>();
                            if (Peek.Kind != TokenKind.RParen)
                            {
                                args.Add(ParseOr());
                                while (Peek.Kind == TokenKind.Comma) { Next(); args.Add(ParseOr()); }
                            }
                            Expect(TokenKind.RParen);
                            return MakeFunction(t.Text, args);
                        }
                        Next();
                        var name = new StringBuilder(t.Text);
                        while (Peek.Kind == TokenKind.Dot && PeekAt(1).Kind == TokenKind.Identifier
                               && !(IsAggregateName(PeekAt(1).Text) && PeekAt(2).Kind == TokenKind.LParen))
                        {
                            Next();
                            name.Append('.').Append(Next().Text);
                        }
                        return ParsePropertyTail(name.ToString());
                    }
                default:
                    throw new CriteriaParserException("Unexpected '" + t.Text + "' in criteria");
            }
        }

        /// <summary>After a property: [condition], .Aggregate(expression), or nothing.</summary>
        CriteriaOperator ParsePropertyTail(string name)
        {
            CriteriaOperator condition = null;
            bool hasCondition = false;
            if (Peek.Kind == TokenKind.LBracketCondition)
            {
                var text = Next().Text;
                condition = string.IsNullOrWhiteSpace(text) ? null : Parse(text, parameters.Skip(paramIndex).ToArray());
                paramIndex += CountParameters(text);
                hasCondition = true;
            }
            Aggregate? agg = null;
            CriteriaOperator expression = null;
            if (Peek.Kind == TokenKind.Dot && PeekAt(1).Kind == TokenKind.Identifier && IsAggregateName(PeekAt(1).Text))
            {
                Next();
                agg = (Aggregate)Enum.Parse(typeof(Aggregate), Next().Text, true);
                if (Peek.Kind == TokenKind.LParen)
                {
                    Next();
                    if (Peek.Kind != TokenKind.RParen) expression = ParseOr();
                    Expect(TokenKind.RParen);
                }
            }
            if (!hasCondition && agg == null) return new OperandProperty(name);
            var type = agg ?? Aggregate.Exists;
            if (name.StartsWith("<") && name.EndsWith(">"))
                return new JoinOperand(name.Substring(1, name.Length - 2), condition, type, expression);
            return new AggregateOperand(new OperandProperty(name), expression, type, condition);
        }

        static int CountParameters(string text)
        {
            int n = 0; bool inString = false;
            foreach (var c in text) { if (c == '\'') inString = !inString; else if (c == '?' && !inString) n++; }
            return n;
        }

        static CriteriaOperator MakeFunction(string name, List<CriteriaOperator> args)
        {
            if (IsAggregateName(name) && !(args.Count == 2 && (name.Equals("Max", StringComparison.OrdinalIgnoreCase) || name.Equals("Min", StringComparison.OrdinalIgnoreCase))))
            {
                var agg = (Aggregate)Enum.Parse(typeof(Aggregate), name, true);
                return new AggregateOperand(null, args.FirstOrDefault(), agg, null);
            }
            FunctionOperatorType type;
            if (Enum.TryParse(name, true, out type) && type != FunctionOperatorType.None && type != FunctionOperatorType.Custom)
                return new FunctionOperator(type, args);
            return new FunctionOperator(name, args.ToArray());
        }
    }

    /// <summary>Writes criteria in the language that CriteriaParser reads.</summary>
    public static class CriteriaWriter
    {
        public static string Write(CriteriaOperator op)
        {
            if (ReferenceEquals(op, null)) return string.Empty;
            var prop = op as OperandProperty;
            if (!ReferenceEquals(prop, null)) return "[" + prop.PropertyName + "]";
            var par = op as OperandParameter;
            if (!ReferenceEquals(par, null)) return "?" + par.ParameterName;
            var val = op as OperandValue;
            if (!ReferenceEquals(val, null)) return Literal(val.Value);
            var bin = op as BinaryOperator;
            if (!ReferenceEquals(bin, null)) return Write(bin.LeftOperand) + " " + BinaryText(bin.OperatorType) + " " + Write(bin.RightOperand);
            var grp = op as GroupOperator;
            if (!ReferenceEquals(grp, null))
                return "(" + string.Join(grp.OperatorType == GroupOperatorType.And ? " And " : " Or ", grp.Operands.Select(Write)) + ")";
            var un = op as UnaryOperator;
            if (!ReferenceEquals(un, null))
                switch (un.OperatorType)
                {
                    case UnaryOperatorType.Not: return "Not (" + Write(un.Operand) + ")";
                    case UnaryOperatorType.IsNull: return Write(un.Operand) + " Is Null";
                    case UnaryOperatorType.Minus: return "-" + Write(un.Operand);
                    case UnaryOperatorType.Plus: return "+" + Write(un.Operand);
                    default: return "~" + Write(un.Operand);
                }
            var inop = op as InOperator;
            if (!ReferenceEquals(inop, null)) return Write(inop.LeftOperand) + " In (" + string.Join(", ", inop.Operands.Select(Write)) + ")";
            var bt = op as BetweenOperator;
            if (!ReferenceEquals(bt, null)) return Write(bt.TestExpression) + " Between(" + Write(bt.BeginExpression) + ", " + Write(bt.EndExpression) + ")";
            var fn = op as FunctionOperator;
            if (!ReferenceEquals(fn, null))
            {
                if (fn.OperatorType == FunctionOperatorType.Custom && fn.Operands.Count > 0)
                    return ((OperandValue)fn.Operands[0]).Value + "(" + string.Join(", ", fn.Operands.Skip(1).Select(Write)) + ")";
                return fn.OperatorType + "(" + string.Join(", ", fn.Operands.Select(Write)) + ")";
            }
            var ag = op as AggregateOperand;
            if (!ReferenceEquals(ag, null))
            {
                var tail = ag.AggregateType + "(" + Write(ag.AggregatedExpression) + ")";
                if (ag.IsTopLevel) return tail;
                var cond = ReferenceEquals(ag.Condition, null) ? "" : "[" + Write(ag.Condition) + "]";
                if (ag.AggregateType == Aggregate.Exists && cond.Length > 0) return Write(ag.CollectionProperty) + cond;
                return Write(ag.CollectionProperty) + cond + "." + tail;
            }
            var jo = op as JoinOperand;
            if (!ReferenceEquals(jo, null))
                return "[<" + jo.JoinTypeName + ">][" + Write(jo.Condition) + "]." + jo.AggregateType + "(" + Write(jo.AggregatedExpression) + ")";
            return op.GetType().Name;
        }

        static string BinaryText(BinaryOperatorType t)
        {
            switch (t)
            {
                case BinaryOperatorType.Equal: return "=";
                case BinaryOperatorType.NotEqual: return "<>";
                case BinaryOperatorType.Greater: return ">";
                case BinaryOperatorType.Less: return "<";
                case BinaryOperatorType.LessOrEqual: return "<=";
                case BinaryOperatorType.GreaterOrEqual: return ">=";
                case BinaryOperatorType.Like: return "Like";
                case BinaryOperatorType.BitwiseAnd: return "&";
                case BinaryOperatorType.BitwiseOr: return "|";
                case BinaryOperatorType.BitwiseXor: return "^";
                case BinaryOperatorType.Divide: return "/";
                case BinaryOperatorType.Modulo: return "%";
                case BinaryOperatorType.Multiply: return "*";
                case BinaryOperatorType.Plus: return "+";
                default: return "-";
            }
        }

        static string Literal(object v)
        {
            if (v == null) return "null";
            if (v is string) return "'" + ((string)v).Replace("'", "''") + "'";
            if (v is char) return "'" + v.ToString().Replace("'", "''") + "'c";
            if (v is bool) return (bool)v ? "True" : "False";
            if (v is Guid) return "{" + v + "}";
            if (v is DateTime) return "#" + ((DateTime)v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) + "#";
            if (v is decimal) return ((decimal)v).ToString(CultureInfo.InvariantCulture) + "m";
            if (v is double) return ((double)v).ToString("R", CultureInfo.InvariantCulture);
            if (v is float) return ((float)v).ToString("R", CultureInfo.InvariantCulture) + "f";
            if (v is long) return ((long)v).ToString(CultureInfo.InvariantCulture) + "L";
            if (v is Enum) return Convert.ToInt64(v).ToString(CultureInfo.InvariantCulture);
            if (v is IFormattable) return ((IFormattable)v).ToString(null, CultureInfo.InvariantCulture);
            var pb = v as DevExpress.Xpo.PersistentBase;
            if (pb != null) return Literal(pb.ClassInfo.GetId(pb));
            return "'" + v.ToString().Replace("'", "''") + "'";
        }
    }
}
