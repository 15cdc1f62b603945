// Stand-in for DevExpress.Data.Filtering criteria operators (CriteriaOperator and its operator classes).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.Data.Filtering
{
    public enum BinaryOperatorType { Equal, NotEqual, Greater, Less, LessOrEqual, GreaterOrEqual, Like, BitwiseAnd, BitwiseOr, BitwiseXor, Divide, Modulo, Multiply, Plus, Minus }
    public enum GroupOperatorType { And, Or }
    public enum UnaryOperatorType { BitwiseNot, Plus, Minus, Not, IsNull }
    public enum Aggregate { Exists, Count, Max, Min, Avg, Sum, Single }

    public enum FunctionOperatorType
    {
        None, Custom, CustomNonDeterministic, Iif, IsNull, IsNullOrEmpty, Trim, Len, Substring, Upper, Lower, Concat, Ascii, Char, ToStr,
        Replace, Reverse, Insert, CharIndex, Remove, Abs, Sqr, Cos, Sin, Atn, Exp, Log, Rnd, Tan, Power, Sign, Round, Ceiling, Floor, Max, Min,
        Acos, Asin, Atn2, BigMul, Cosh, Log10, Sinh, Tanh, PadLeft, PadRight, StartsWith, EndsWith, Contains, ToInt, ToLong, ToFloat, ToDouble, ToDecimal,
        LocalDateTimeThisYear, LocalDateTimeThisMonth, LocalDateTimeLastWeek, LocalDateTimeThisWeek, LocalDateTimeYesterday, LocalDateTimeToday,
        LocalDateTimeNow, LocalDateTimeTomorrow, LocalDateTimeDayAfterTomorrow, LocalDateTimeNextWeek, LocalDateTimeTwoWeeksAway, LocalDateTimeNextMonth,
        LocalDateTimeNextYear, LocalDateTimeTwoMonthsAway, LocalDateTimeTwoYearsAway, LocalDateTimeLastMonth, LocalDateTimeLastYear,
        LocalDateTimeYearBeforeToday, IsOutlookIntervalBeyondThisYear, IsOutlookIntervalLaterThisYear, IsOutlookIntervalLaterThisMonth,
        IsOutlookIntervalNextWeek, IsOutlookIntervalLaterThisWeek, IsOutlookIntervalTomorrow, IsOutlookIntervalToday, IsOutlookIntervalYesterday,
        IsOutlookIntervalEarlierThisWeek, IsOutlookIntervalLastWeek, IsOutlookIntervalEarlierThisMonth, IsOutlookIntervalEarlierThisYear,
        IsOutlookIntervalPriorThisYear, IsThisWeek, IsThisMonth, IsThisYear, DateDiffTick, DateDiffSecond, DateDiffMilliSecond, DateDiffMinute,
        DateDiffHour, DateDiffDay, DateDiffMonth, DateDiffYear, GetDate, GetMilliSecond, GetSecond, GetMinute, GetHour, GetDay, GetMonth, GetYear,
        GetDayOfWeek, GetDayOfYear, GetTimeOfDay, Now, UtcNow, Today, AddTimeSpan, AddTicks, AddMilliSeconds, AddSeconds, AddMinutes, AddHours,
        AddDays, AddMonths, AddYears
    }

    public abstract class CriteriaOperator
    {
        public static CriteriaOperator Parse(string criteria, params object[] parameters)
        {
            return CriteriaParser.Parse(criteria, parameters);
        }

        public static CriteriaOperator And(params CriteriaOperator[] operands) { return Group(GroupOperatorType.And, operands); }
        public static CriteriaOperator And(IEnumerable<CriteriaOperator> operands) { return Group(GroupOperatorType.And, operands); }
        public static CriteriaOperator Or(params CriteriaOperator[] operands) { return Group(GroupOperatorType.Or, operands); }
        public static CriteriaOperator Or(IEnumerable<CriteriaOperator> operands) { return Group(GroupOperatorType.Or, operands); }

        static CriteriaOperator Group(GroupOperatorType type, IEnumerable<CriteriaOperator> operands)
        {
            var list = operands == null ? new List<CriteriaOperator>() : operands.Where(o => !ReferenceEquals(o, null)).ToList();
            if (list.Count == 0) return null;
            if (list.Count == 1) return list[0];
            return new GroupOperator(type, list);
        }

        public static string ToString(CriteriaOperator criteria) { return ReferenceEquals(criteria, null) ? string.Empty : criteria.ToString(); }
        public override string ToString() { return CriteriaWriter.Write(this); }
        public override bool Equals(object obj) { return obj is CriteriaOperator && ToString() == obj.ToString(); }
        public override int GetHashCode() { return ToString().GetHashCode(); }

        internal static CriteriaOperator Wrap(object value)
        {
            var op = value as CriteriaOperator;
            return !ReferenceEquals(op, null) ? op : new OperandValue(value);
        }

        // Comparisons and arithmetic build operators; a plain value on either side becomes an OperandValue.
        public static CriteriaOperator operator ==(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Equal); }
        public static CriteriaOperator operator ==(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Equal); }
        public static CriteriaOperator operator ==(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Equal); }
        public static CriteriaOperator operator !=(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.NotEqual); }
        public static CriteriaOperator operator !=(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.NotEqual); }
        public static CriteriaOperator operator !=(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.NotEqual); }
        public static CriteriaOperator operator >(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Greater); }
        public static CriteriaOperator operator >(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Greater); }
        public static CriteriaOperator operator >(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Greater); }
        public static CriteriaOperator operator <(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Less); }
        public static CriteriaOperator operator <(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Less); }
        public static CriteriaOperator operator <(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Less); }
        public static CriteriaOperator operator >=(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.GreaterOrEqual); }
        public static CriteriaOperator operator >=(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.GreaterOrEqual); }
        public static CriteriaOperator operator >=(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.GreaterOrEqual); }
        public static CriteriaOperator operator <=(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.LessOrEqual); }
        public static CriteriaOperator operator <=(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.LessOrEqual); }
        public static CriteriaOperator operator <=(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.LessOrEqual); }
        public static CriteriaOperator operator +(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Plus); }
        public static CriteriaOperator operator +(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Plus); }
        public static CriteriaOperator operator +(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Plus); }
        public static CriteriaOperator operator -(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Minus); }
        public static CriteriaOperator operator -(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Minus); }
        public static CriteriaOperator operator -(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Minus); }
        public static CriteriaOperator operator *(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Multiply); }
        public static CriteriaOperator operator *(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Multiply); }
        public static CriteriaOperator operator *(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Multiply); }
        public static CriteriaOperator operator /(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Divide); }
        public static CriteriaOperator operator /(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Divide); }
        public static CriteriaOperator operator /(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Divide); }
        public static CriteriaOperator operator %(CriteriaOperator left, CriteriaOperator right) { return new BinaryOperator(left, right, BinaryOperatorType.Modulo); }
        public static CriteriaOperator operator %(CriteriaOperator left, object right) { return new BinaryOperator(left, Wrap(right), BinaryOperatorType.Modulo); }
        public static CriteriaOperator operator %(object left, CriteriaOperator right) { return new BinaryOperator(Wrap(left), right, BinaryOperatorType.Modulo); }
        public static CriteriaOperator operator &(CriteriaOperator left, CriteriaOperator right) { return And(left, right); }
        public static CriteriaOperator operator |(CriteriaOperator left, CriteriaOperator right) { return Or(left, right); }
        public static CriteriaOperator operator !(CriteriaOperator operand) { return new UnaryOperator(UnaryOperatorType.Not, operand); }
        public static CriteriaOperator operator ~(CriteriaOperator operand) { return new UnaryOperator(UnaryOperatorType.Not, operand); }
        public static CriteriaOperator operator -(CriteriaOperator operand) { return new UnaryOperator(UnaryOperatorType.Minus, operand); }
    }

    public class OperandProperty : CriteriaOperator
    {
        public OperandProperty() { }
        public OperandProperty(string propertyName) { PropertyName = propertyName; }
        public string PropertyName { get; set; }
    }

    public class OperandValue : CriteriaOperator
    {
        public OperandValue() { }
        public OperandValue(object value) { Value = value; }
        public virtual object Value { get; set; }

        public static implicit operator OperandValue(bool value) { return new OperandValue(value); }
        public static implicit operator OperandValue(byte value) { return new OperandValue(value); }
        public static implicit operator OperandValue(short value) { return new OperandValue(value); }
        public static implicit operator OperandValue(int value) { return new OperandValue(value); }
        public static implicit operator OperandValue(long value) { return new OperandValue(value); }
        public static implicit operator OperandValue(float value) { return new OperandValue(value); }
        public static implicit operator OperandValue(double value) { return new OperandValue(value); }
        public static implicit operator OperandValue(decimal value) { return new OperandValue(value); }
        public static implicit operator OperandValue(char value) { return new OperandValue(value); }
        public static implicit operator OperandValue(string value) { return new OperandValue(value); }
        public static implicit operator OperandValue(Guid value) { return new OperandValue(value); }
        public static implicit operator OperandValue(DateTime value) { return new OperandValue(value); }
        public static implicit operator OperandValue(TimeSpan value) { return new OperandValue(value); }
        public static implicit operator OperandValue(byte[] value) { return new OperandValue(value); }
    }

    public class OperandParameter : OperandValue
    {
        public OperandParameter() { }
        public OperandParameter(string parameterName) { ParameterName = parameterName; }
        public OperandParameter(string parameterName, object value) : base(value) { ParameterName = parameterName; }
        public string ParameterName { get; set; }
    }

    public class BinaryOperator : CriteriaOperator
    {
        public BinaryOperator() { }
        public BinaryOperator(CriteriaOperator leftOperand, CriteriaOperator rightOperand, BinaryOperatorType type)
        {
            LeftOperand = leftOperand; RightOperand = rightOperand; OperatorType = type;
        }
        public BinaryOperator(CriteriaOperator leftOperand, object rightValue, BinaryOperatorType type)
            : this(leftOperand, Wrap(rightValue), type) { }
        public BinaryOperator(string propertyName, object value, BinaryOperatorType type)
            : this(new OperandProperty(propertyName), Wrap(value), type) { }
        public BinaryOperator(string propertyName, object value) : this(propertyName, value, BinaryOperatorType.Equal) { }
        public CriteriaOperator LeftOperand { get; set; }
        public CriteriaOperator RightOperand { get; set; }
        public BinaryOperatorType OperatorType { get; set; }
    }

    public class CriteriaOperatorCollection : List<CriteriaOperator>
    {
        public CriteriaOperatorCollection() { }
        public CriteriaOperatorCollection(IEnumerable<CriteriaOperator> items) : base(items) { }
    }

    public class GroupOperator : CriteriaOperator
    {
        public GroupOperator() { Operands = new CriteriaOperatorCollection(); }
        public GroupOperator(params CriteriaOperator[] operands) : this(GroupOperatorType.And, operands) { }
        public GroupOperator(GroupOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public GroupOperator(GroupOperatorType type, IEnumerable<CriteriaOperator> operands)
        {
            OperatorType = type;
            Operands = new CriteriaOperatorCollection(operands.Where(o => !ReferenceEquals(o, null)));
        }
        public GroupOperatorType OperatorType { get; set; }
        public CriteriaOperatorCollection Operands { get; private set; }

        /// <summary>The operands joined by the type; empty ones are left out, and one operand stands alone.</summary>
        public static CriteriaOperator Combine(GroupOperatorType type, params CriteriaOperator[] operands)
        {
            return type == GroupOperatorType.And ? And(operands) : Or(operands);
        }
    }

    public class UnaryOperator : CriteriaOperator
    {
        public UnaryOperator() { }
        public UnaryOperator(UnaryOperatorType operatorType, CriteriaOperator operand) { OperatorType = operatorType; Operand = operand; }
        public UnaryOperator(UnaryOperatorType operatorType, string propertyName) : this(operatorType, new OperandProperty(propertyName)) { }
        public UnaryOperatorType OperatorType { get; set; }
        public CriteriaOperator Operand { get; set; }
    }

    public class InOperator : CriteriaOperator
    {
        public InOperator() { Operands = new CriteriaOperatorCollection(); }
        public InOperator(CriteriaOperator leftOperand, params CriteriaOperator[] operands)
        {
            LeftOperand = leftOperand; Operands = new CriteriaOperatorCollection(operands);
        }
        public InOperator(CriteriaOperator leftOperand, IEnumerable values)
        {
            LeftOperand = leftOperand; Operands = new CriteriaOperatorCollection(values.Cast<object>().Select(Wrap));
        }
        public InOperator(string propertyName, IEnumerable values) : this(new OperandProperty(propertyName), values) { }
        public CriteriaOperator LeftOperand { get; set; }
        public CriteriaOperatorCollection Operands { get; private set; }
    }

    public class BetweenOperator : CriteriaOperator
    {
        public BetweenOperator() { }
        public BetweenOperator(CriteriaOperator testExpression, CriteriaOperator beginExpression, CriteriaOperator endExpression)
        {
            TestExpression = testExpression; BeginExpression = beginExpression; EndExpression = endExpression;
        }
        public BetweenOperator(string testProperty, object beginValue, object endValue)
            : this(new OperandProperty(testProperty), Wrap(beginValue), Wrap(endValue)) { }
        public CriteriaOperator TestExpression { get; set; }
        public CriteriaOperator BeginExpression { get; set; }
        public CriteriaOperator EndExpression { get; set; }
    }

    public class FunctionOperator : CriteriaOperator
    {
        public FunctionOperator() { Operands = new CriteriaOperatorCollection(); }
        public FunctionOperator(FunctionOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public FunctionOperator(FunctionOperatorType type, IEnumerable<CriteriaOperator> operands)
        {
            OperatorType = type; Operands = new CriteriaOperatorCollection(operands);
        }
        public FunctionOperator(string customFunctionName, params CriteriaOperator[] operands)
            : this(FunctionOperatorType.Custom, new CriteriaOperator[] { new OperandValue(customFunctionName) }.Concat(operands)) { }
        public FunctionOperatorType OperatorType { get; set; }
        public CriteriaOperatorCollection Operands { get; private set; }
    }

    public class AggregateOperand : CriteriaOperator
    {
        public AggregateOperand() { }
        public AggregateOperand(OperandProperty collectionProperty, CriteriaOperator aggregatedExpression, Aggregate type, CriteriaOperator condition)
        {
            CollectionProperty = collectionProperty; AggregatedExpression = aggregatedExpression; AggregateType = type; Condition = condition;
        }
        public AggregateOperand(string collectionProperty, Aggregate type, CriteriaOperator condition)
            : this(new OperandProperty(collectionProperty), null, type, condition) { }
        public AggregateOperand(string collectionProperty, string aggregatedExpression, Aggregate type, CriteriaOperator condition)
            : this(new OperandProperty(collectionProperty), CriteriaOperator.Parse(aggregatedExpression), type, condition) { }
        public OperandProperty CollectionProperty { get; set; }
        public CriteriaOperator AggregatedExpression { get; set; }
        public Aggregate AggregateType { get; set; }
        public CriteriaOperator Condition { get; set; }
        public bool IsTopLevel { get { return ReferenceEquals(CollectionProperty, null) || string.IsNullOrEmpty(CollectionProperty.PropertyName); } }
    }

    public class JoinOperand : CriteriaOperator
    {
        public JoinOperand() { }
        public JoinOperand(string joinTypeName, CriteriaOperator condition, Aggregate type, CriteriaOperator aggregatedExpression)
        {
            JoinTypeName = joinTypeName; Condition = condition; AggregateType = type; AggregatedExpression = aggregatedExpression;
        }
        public JoinOperand(string joinTypeName, CriteriaOperator condition) : this(joinTypeName, condition, Aggregate.Exists, null) { }
        public string JoinTypeName { get; set; }
        public CriteriaOperator Condition { get; set; }
        public Aggregate AggregateType { get; set; }
        public CriteriaOperator AggregatedExpression { get; set; }
    }

    public class CriteriaParserException : Exception
    {
        public CriteriaParserException(string message) : base(message) { }
    }
}
