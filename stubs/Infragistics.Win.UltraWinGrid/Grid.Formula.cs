// Stands in for Infragistics WinForms 11.1 (the calc engine behind UltraGridColumn.Formula). Written from the
// formulas ElroVio sets: column references [Key], numbers, 'text', + - * / & ^, comparisons, and the functions
// if, isdbnull, isblank, trim, round, abs, len, upper, lower, left, right, mid, min, max, sum.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using Infragistics.Win.CalcEngine;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>
    /// Evaluates a column's Formula text for one row with a recursive-descent parser that computes
    /// values as it parses: each precedence level (comparison, &amp; concatenation, + and -, * and
    /// /, ^, unary sign, then parentheses, literals, [column] references and function calls) calls
    /// the next, and _pos moves forward through the text. A column reference reads the row's cell
    /// value, or evaluates an unbound column's own formula in a nested parser whose _depth counts
    /// the nesting. Any exception while parsing or evaluating becomes an error value. That value,
    /// like any result, goes to the column's FormulaValueConverter when it has one, and a failing
    /// conversion gives DBNull. Without a converter an error comes back as the text "#Fehler" and a
    /// null result as DBNull.
    /// </summary>
    internal sealed class GridFormula
    {
        private readonly string _text;
        private int _pos;
        private UltraGridRow _row;
        private int _depth;

        private GridFormula(string text) { _text = text ?? ""; }

        public static object Evaluate(UltraGridColumn column, UltraGridRow row)
        {
            object result;
            try
            {
                var f = new GridFormula(column.Formula) { _row = row };
                result = f.ParseExpression();
                f.SkipWs();
                if (f._pos < f._text.Length) throw new FormatException("Unexpected '" + f._text.Substring(f._pos) + "'");
            }
            catch (Exception ex) { result = new UltraCalcErrorValue(ex.Message); }
            if (column.FormulaValueConverter is IFormulaValueConverter conv)
            {
                try { return conv.ConvertFromUltraCalcValue(new UltraCalcValue(result is UltraCalcErrorValue ? (object)new Exception(result.ToString()) : result), row.Cells[column]); }
                catch { return DBNull.Value; }
            }
            if (result is UltraCalcErrorValue) return "#Fehler";
            return result ?? DBNull.Value;
        }

        private sealed class UltraCalcErrorValue
        {
            private readonly string _msg;
            public UltraCalcErrorValue(string msg) { _msg = msg; }
            public override string ToString() => _msg;
        }

        private void SkipWs() { while (_pos < _text.Length && char.IsWhiteSpace(_text[_pos])) _pos++; }
        private bool Accept(string op)
        {
            SkipWs();
            if (string.Compare(_text, _pos, op, 0, op.Length, StringComparison.OrdinalIgnoreCase) == 0) { _pos += op.Length; return true; }
            return false;
        }

        private object ParseExpression() => ParseComparison();

        private object ParseComparison()
        {
            var left = ParseConcat();
            while (true)
            {
                string op = null;
                foreach (var o in new[] { "<>", ">=", "<=", "!=", "=", "<", ">" }) if (Accept(o)) { op = o; break; }
                if (op == null) return left;
                var right = ParseConcat();
                int c = CompareValues(left, right);
                switch (op)
                {
                    case "=": left = c == 0; break;
                    case "<>": case "!=": left = c != 0; break;
                    case ">": left = c > 0; break;
                    case "<": left = c < 0; break;
                    case ">=": left = c >= 0; break;
                    case "<=": left = c <= 0; break;
                }
            }
        }

        private object ParseConcat()
        {
            var left = ParseAdditive();
            while (Accept("&")) left = Str(left) + Str(ParseAdditive());
            return left;
        }

        private object ParseAdditive()
        {
            var left = ParseTerm();
            while (true)
            {
                if (Accept("+")) left = Num(left) + Num(ParseTerm());
                else if (Accept("-")) left = Num(left) - Num(ParseTerm());
                else return left;
            }
        }

        private object ParseTerm()
        {
            var left = ParsePower();
            while (true)
            {
                if (Accept("*")) left = Num(left) * Num(ParsePower());
                else if (Accept("/"))
                {
                    var d = Num(ParsePower());
                    if (d == 0) throw new DivideByZeroException();
                    left = Num(left) / d;
                }
                else return left;
            }
        }

        private object ParsePower()
        {
            var left = ParseUnary();
            while (Accept("^")) left = Math.Pow(Num(left), Num(ParseUnary()));
            return left;
        }

        private object ParseUnary()
        {
            if (Accept("-")) return -Num(ParseUnary());
            if (Accept("+")) return Num(ParseUnary());
            return ParsePrimary();
        }

        private object ParsePrimary()
        {
            SkipWs();
            if (_pos >= _text.Length) throw new FormatException("Formula ends early");
            char ch = _text[_pos];
            if (ch == '(')
            {
                _pos++;
                var v = ParseExpression();
                if (!Accept(")")) throw new FormatException("')' expected");
                return v;
            }
            if (ch == '[')
            {
                int end = _text.IndexOf(']', _pos);
                if (end < 0) throw new FormatException("']' expected");
                var key = _text.Substring(_pos + 1, end - _pos - 1).Trim();
                _pos = end + 1;
                return Reference(key);
            }
            if (ch == '\'' || ch == '"')
            {
                var sb = new StringBuilder();
                _pos++;
                while (_pos < _text.Length)
                {
                    if (_text[_pos] == ch)
                    {
                        if (_pos + 1 < _text.Length && _text[_pos + 1] == ch) { sb.Append(ch); _pos += 2; continue; }
                        break;
                    }
                    sb.Append(_text[_pos++]);
                }
                _pos++;
                return sb.ToString();
            }
            if (char.IsDigit(ch) || ch == '.')
            {
                int start = _pos;
                while (_pos < _text.Length && (char.IsDigit(_text[_pos]) || _text[_pos] == '.')) _pos++;
                return double.Parse(_text.Substring(start, _pos - start), CultureInfo.InvariantCulture);
            }
            if (char.IsLetter(ch))
            {
                int start = _pos;
                while (_pos < _text.Length && (char.IsLetterOrDigit(_text[_pos]) || _text[_pos] == '_')) _pos++;
                var name = _text.Substring(start, _pos - start).ToLowerInvariant();
                if (name == "true") return true;
                if (name == "false") return false;
                if (!Accept("(")) throw new FormatException("Unknown name " + name);
                return CallFunction(name);
            }
            throw new FormatException("Unexpected '" + ch + "'");
        }

        private object CallFunction(string name)
        {
            if (name == "if")
            {
                var cond = ParseExpression();
                if (!Accept(",")) throw new FormatException("',' expected");
                // both branches are parsed; only the chosen one is returned
                var a = ParseExpression();
                if (!Accept(",")) throw new FormatException("',' expected");
                var b = ParseExpression();
                if (!Accept(")")) throw new FormatException("')' expected");
                return Bool(cond) ? a : b;
            }
            var args = new List<object>();
            if (!Accept(")"))
            {
                do { args.Add(ParseExpression()); } while (Accept(","));
                if (!Accept(")")) throw new FormatException("')' expected");
            }
            object A(int i) => i < args.Count ? args[i] : null;
            switch (name)
            {
                case "isdbnull": case "isnull": return A(0) == null || A(0) is DBNull;
                case "isblank": return A(0) == null || A(0) is DBNull || Str(A(0)).Length == 0;
                case "trim": return Str(A(0)).Trim();
                case "len": return (double)Str(A(0)).Length;
                case "upper": return Str(A(0)).ToUpper();
                case "lower": return Str(A(0)).ToLower();
                case "left": { var s = Str(A(0)); int n = (int)Num(A(1)); return s.Substring(0, Math.Max(0, Math.Min(n, s.Length))); }
                case "right": { var s = Str(A(0)); int n = (int)Num(A(1)); n = Math.Max(0, Math.Min(n, s.Length)); return s.Substring(s.Length - n); }
                case "mid": { var s = Str(A(0)); int st = Math.Max(1, (int)Num(A(1))) - 1; int n = (int)Num(A(2)); if (st >= s.Length) return ""; return s.Substring(st, Math.Max(0, Math.Min(n, s.Length - st))); }
                case "round": return Math.Round(Num(A(0)), args.Count > 1 ? (int)Num(A(1)) : 0, MidpointRounding.AwayFromZero);
                case "abs": return Math.Abs(Num(A(0)));
                case "int": return Math.Floor(Num(A(0)));
                case "min": { double m = double.MaxValue; foreach (var a in args) m = Math.Min(m, Num(a)); return m; }
                case "max": { double m = double.MinValue; foreach (var a in args) m = Math.Max(m, Num(a)); return m; }
                case "sum": { double m = 0; foreach (var a in args) m += Num(a); return m; }
                case "and": { foreach (var a in args) if (!Bool(a)) return false; return true; }
                case "or": { foreach (var a in args) if (Bool(a)) return true; return false; }
                case "not": return !Bool(A(0));
            }
            throw new FormatException("Unknown function " + name);
        }

        private object Reference(string key)
        {
            var band = _row.band;
            var col = band.Columns.Find(key);
            if (col == null) throw new FormatException("Unknown column " + key);
            if (col.descriptor == null && !string.IsNullOrEmpty(col.Formula))
            {
                if (_depth > 8) throw new InvalidOperationException("Circular formula");
                var nested = new GridFormula(col.Formula) { _row = _row, _depth = _depth + 1 };
                var v = nested.ParseExpression();
                return v;
            }
            return _row.GetCellValue(col);
        }

        private static double Num(object o)
        {
            if (o == null || o is DBNull) return 0;
            if (o is bool b) return b ? 1 : 0;
            if (o is string s) { double d; return double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, out d) ? d : 0; }
            try { return Convert.ToDouble(o, CultureInfo.CurrentCulture); } catch { return 0; }
        }

        private static string Str(object o)
        {
            if (o == null || o is DBNull) return "";
            if (o is double d) return d.ToString(CultureInfo.CurrentCulture);
            return Convert.ToString(o, CultureInfo.CurrentCulture);
        }

        private static bool Bool(object o)
        {
            if (o is bool b) return b;
            if (o == null || o is DBNull) return false;
            if (o is string s) return s.Length > 0 && !s.Equals("false", StringComparison.OrdinalIgnoreCase) && s != "0";
            return Num(o) != 0;
        }

        private static int CompareValues(object a, object b)
        {
            if (a is string || b is string)
            {
                if ((a is string || a == null || a is DBNull) && (b is string || b == null || b is DBNull))
                    return string.Compare(Str(a), Str(b), StringComparison.CurrentCultureIgnoreCase);
            }
            if (a is DateTime da && b is DateTime db) return da.CompareTo(db);
            return Num(a).CompareTo(Num(b));
        }
    }
}
