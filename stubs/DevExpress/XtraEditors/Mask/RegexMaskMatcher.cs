// Part of the stand-in for DevExpress' RegEx edit mask (DevExpress.XtraEditors.Mask, MaskType.RegEx).
// A small regular-expression engine (Thompson NFA) that tells whether a text can still grow into a match
// (IsPrefix: a keystroke is accepted) or already is one (IsMatch). Syntax: literals, escapes (\d \w \s \. ...),
// classes [..] with ranges and ^, '.', groups ( ) / (?: ), alternation |, quantifiers * + ? {n} {n,} {n,m}.
using System;
using System.Collections.Generic;

namespace DevExpress.XtraEditors.Mask
{
    internal sealed partial class RegexMaskMatcher
    {
        private sealed class State
        {
            public Func<char, bool> Test;     // null: epsilon state
            public State Out, Out1;           // Out1: second epsilon branch
            public bool Accept;
        }

        private struct Frag
        {
            public State Start; public List<Action<State>> Ends;
        }

        private readonly string _pattern;
        private int _pos;
        private readonly State _start;

        public RegexMaskMatcher(string pattern)
        {
            _pattern = pattern ?? "";
            _pos = 0;
            var f = ParseAlt();
            var acc = new State { Accept = true };
            Patch(f, acc);
            _start = f.Start;
        }

        // --- matching ---------------------------------------------------------------
        public bool IsPrefix(string text) => Run(text).Count > 0;

        public bool IsMatch(string text)
        {
            foreach (var s in Run(text)) if (s.Accept) return true;
            return false;
        }

        private HashSet<State> Run(string text)
        {
            var cur = new HashSet<State>();
            AddState(cur, _start);
            foreach (char c in text ?? "")
            {
                var next = new HashSet<State>();
                foreach (var s in cur)
                    if (s.Test != null && s.Test(c)) AddState(next, s.Out);
                cur = next;
                if (cur.Count == 0) break;
            }
            return cur;
        }

        private static void AddState(HashSet<State> set, State s)
        {
            if (s == null || !set.Add(s)) return;
            if (s.Test == null && !s.Accept) { AddState(set, s.Out); AddState(set, s.Out1); }
        }

        // --- fragments ----------------------------------------------------------------
        private static void Patch(Frag f, State s) { foreach (var e in f.Ends) e(s); }

        private static Frag Single(Func<char, bool> test)
        {
            var s = new State { Test = test };
            return new Frag { Start = s, Ends = new List<Action<State>> { x => s.Out = x } };
        }

        private static Frag Empty()
        {
            var s = new State();
            return new Frag { Start = s, Ends = new List<Action<State>> { x => s.Out = x } };
        }

        private static Frag Concat(Frag a, Frag b) { Patch(a, b.Start); return new Frag { Start = a.Start, Ends = b.Ends }; }

        private static Frag Alt(Frag a, Frag b)
        {
            var s = new State { Out = a.Start, Out1 = b.Start };
            var ends = new List<Action<State>>(a.Ends); ends.AddRange(b.Ends);
            return new Frag { Start = s, Ends = ends };
        }

        private static Frag Optional(Frag a)
        {
            var s = new State { Out = a.Start };
            var ends = new List<Action<State>>(a.Ends) { x => s.Out1 = x };
            return new Frag { Start = s, Ends = ends };
        }

        private static Frag Star(Frag a)
        {
            var s = new State { Out = a.Start };
            Patch(a, s);
            return new Frag { Start = s, Ends = new List<Action<State>> { x => s.Out1 = x } };
        }

        // --- parser -------------------------------------------------------------------
        private bool More => _pos < _pattern.Length;
        private char Peek => _pattern[_pos];

        private Frag ParseAlt()
        {
            var f = ParseSeq();
            while (More && Peek == '|') { _pos++; f = Alt(f, ParseSeq()); }
            return f;
        }

        private Frag ParseSeq()
        {
            Frag? f = null;
            while (More && Peek != '|' && Peek != ')')
            {
                int atomStart = _pos;
                Frag a = ParseQuantified(atomStart);
                f = f == null ? a : Concat(f.Value, a);
            }
            return f ?? Empty();
        }

        private Frag ParseQuantified(int atomStart)
        {
            Frag a = ParseAtom();
            int atomEnd = _pos;
            if (!More) return a;
            char c = Peek;
            if (c == '*') { _pos++; return Star(a); }
            if (c == '?') { _pos++; return Optional(a); }
            if (c == '+') { _pos++; return Concat(a, Star(Reparse(atomStart, atomEnd))); }
            if (c == '{' && TryReadBraces(out int min, out int max))
            {
                bool aUsed = false;
                Func<Frag> next = () => { if (!aUsed) { aUsed = true; return a; } return Reparse(atomStart, atomEnd); };
                Frag? r = null;
                for (int k = 0; k < min; k++) r = r == null ? next() : Concat(r.Value, next());
                if (max < 0) { var st = Star(next()); r = r == null ? st : Concat(r.Value, st); }
                else for (int k = min; k < max; k++) { var o = Optional(next()); r = r == null ? o : Concat(r.Value, o); }
                return r ?? Empty();
            }
            return a;
        }

        // A fresh copy of the atom at [from, to): fragments are wired once, so each repeat needs its own.
        private Frag Reparse(int from, int to) => new RegexMaskMatcher(_pattern.Substring(from, to - from), true)._frag;

        private readonly Frag _frag;
        private RegexMaskMatcher(string atom, bool fragmentOnly)
        {
            _pattern = atom; _pos = 0;
            _frag = ParseAtom();
        }

        private bool TryReadBraces(out int min, out int max)
        {
            min = 0; max = -1;
            int j = _pattern.IndexOf('}', _pos);
            if (j < 0) return false;
            string body = _pattern.Substring(_pos + 1, j - _pos - 1);
            string[] parts = body.Split(',');
            if (!int.TryParse(parts[0], out min)) return false;
            if (parts.Length == 1) max = min;
            else if (parts[1].Length == 0) max = -1;
            else if (!int.TryParse(parts[1], out max)) return false;
            _pos = j + 1;
            return true;
        }

        private Frag ParseAtom()
        {
            char c = _pattern[_pos++];
            switch (c)
            {
                case '(':
                    if (More && Peek == '?' && _pos + 1 < _pattern.Length && _pattern[_pos + 1] == ':') _pos += 2;
                    var g = ParseAlt();
                    if (More && Peek == ')') _pos++;
                    return g;
                case '[': return Single(ParseClass());
                case '.': return Single(ch => ch != '\n');
                case '\\': return Single(ParseEscape());
                case '^': case '$': return Empty();
                default: return Single(ch => ch == c);
            }
        }

        private Func<char, bool> ParseEscape()
        {
            char e = _pattern[_pos++];
            switch (e)
            {
                case 'd': return char.IsDigit;
                case 'D': return ch => !char.IsDigit(ch);
                case 'w': return ch => char.IsLetterOrDigit(ch) || ch == '_';
                case 'W': return ch => !(char.IsLetterOrDigit(ch) || ch == '_');
                case 's': return char.IsWhiteSpace;
                case 'S': return ch => !char.IsWhiteSpace(ch);
                case 't': return ch => ch == '\t';
                case 'n': return ch => ch == '\n';
                default: return ch => ch == e;
            }
        }

        private Func<char, bool> ParseClass()
        {
            bool neg = false;
            if (More && Peek == '^') { neg = true; _pos++; }
            var tests = new List<Func<char, bool>>();
            bool first = true;
            while (More && (Peek != ']' || first))
            {
                first = false;
                Func<char, bool> t;
                char lo;
                if (Peek == '\\')
                {
                    _pos++;
                    char e = Peek;
                    if ("dDwWsS".IndexOf(e) >= 0) { tests.Add(ParseEscape()); continue; }
                    _pos++; lo = e == 't' ? '\t' : e == 'n' ? '\n' : e;
                }
                else lo = _pattern[_pos++];
                if (More && Peek == '-' && _pos + 1 < _pattern.Length && _pattern[_pos + 1] != ']')
                {
                    _pos++;
                    char hi = _pattern[_pos++];
                    if (hi == '\\') hi = _pattern[_pos++];
                    char l = lo, h = hi;
                    t = ch => ch >= l && ch <= h;
                }
                else { char l = lo; t = ch => ch == l; }
                tests.Add(t);
            }
            if (More) _pos++; // ']'
            return ch =>
            {
                bool any = false;
                foreach (var t in tests) if (t(ch)) { any = true; break; }
                return any != neg;
            };
        }
    }
}
