// Stand-in for the drawing application's sort expressions (ShapeRange.Sort): the real host program
// cannot be had here. It evaluates comparisons such as
// "@shape1.width * @shape1.height > @shape2.width * @shape2.height" over numbers, + - * /,
// parentheses and @shape1 / @shape2 with width and height.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;

namespace QuasaVia
{
    internal class SortExpression
    {
        private static readonly Regex Token = new Regex(@"\s*(@shape[12]\.\w+|\d+(\.\d+)?|>=|<=|<>|==|!=|[-+*/()<>=])", RegexOptions.IgnoreCase);
        private readonly List<string> tokens = new List<string>();
        private readonly Func<Shape, Shape, double> evaluate;
        private int at;

        public SortExpression(string text)
        {
            int position = 0;
            while (position < text.Length && text.Substring(position).Trim().Length > 0)
            {
                var match = Token.Match(text, position);
                if (!match.Success || match.Index != position) throw new FormatException($"Cannot read the sort expression at {position}: {text}");
                tokens.Add(match.Groups[1].Value.ToLowerInvariant());
                position += match.Length;
            }
            evaluate = Comparison();
            if (at != tokens.Count) throw new FormatException($"Unexpected '{tokens[at]}' in the sort expression: {text}");
        }

        public bool Holds(Shape shape1, Shape shape2) => evaluate(shape1, shape2) != 0;

        private string Peek => at < tokens.Count ? tokens[at] : null;

        private Func<Shape, Shape, double> Comparison()
        {
            var left = Sum();
            var op = Peek;
            if (op == null || !"> < >= <= = == <> !=".Split(' ').Contains(op)) return left;
            at++;
            var right = Sum();
            switch (op)
            {
                case ">": return (a, b) => left(a, b) > right(a, b) ? 1 : 0;
                case "<": return (a, b) => left(a, b) < right(a, b) ? 1 : 0;
                case ">=": return (a, b) => left(a, b) >= right(a, b) ? 1 : 0;
                case "<=": return (a, b) => left(a, b) <= right(a, b) ? 1 : 0;
                case "<>":
                case "!=": return (a, b) => left(a, b) != right(a, b) ? 1 : 0;
                default: return (a, b) => left(a, b) == right(a, b) ? 1 : 0;
            }
        }

        private Func<Shape, Shape, double> Sum()
        {
            var result = Product();
            while (Peek == "+" || Peek == "-")
            {
                var left = result;
                var right = (tokens[at++] == "+" ? (Func<Func<Shape, Shape, double>>)Product : () => Negate(Product()))();
                result = (a, b) => left(a, b) + right(a, b);
            }
            return result;
        }

        private Func<Shape, Shape, double> Product()
        {
            var result = Factor();
            while (Peek == "*" || Peek == "/")
            {
                var left = result;
                bool multiply = tokens[at++] == "*";
                var right = Factor();
                result = multiply ? (Func<Shape, Shape, double>)((a, b) => left(a, b) * right(a, b)) : (a, b) => left(a, b) / right(a, b);
            }
            return result;
        }

        private Func<Shape, Shape, double> Factor()
        {
            var token = Peek ?? throw new FormatException("The sort expression ends too early.");
            at++;
            if (token == "-") return Negate(Factor());
            if (token == "(")
            {
                var inner = Comparison();
                if (Peek != ")") throw new FormatException("A ')' is missing in the sort expression.");
                at++;
                return inner;
            }
            if (token.StartsWith("@shape"))
            {
                bool first = token[6] == '1';
                Func<Shape, double> property;
                // Only width and height are known to this stub, and any other property throws
                // NotSupportedException, whereas the real sort expressions accept more properties.
                switch (token.Substring(8))
                {
                    case "width": property = s => s.SizeWidth; break;
                    case "height": property = s => s.SizeHeight; break;
                    default: throw new NotSupportedException($"Unknown shape property in the sort expression: {token}");
                }
                return (a, b) => property(first ? a : b);
            }
            if (char.IsDigit(token[0]))
            {
                double value = double.Parse(token, CultureInfo.InvariantCulture);
                return (a, b) => value;
            }
            throw new FormatException($"Unexpected '{token}' in the sort expression.");
        }

        private static Func<Shape, Shape, double> Negate(Func<Shape, Shape, double> f) => (a, b) => -f(a, b);
    }
}
