// SQL Server stand-in: turns the T-SQL that the program sends (and T-SQL schema scripts) into SQLite statements.
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

enum Tok { Word, Name, Str, Num, Param, Sym }

sealed record Token(Tok Kind, string Text)
{
    public bool Is(string word) => Kind == Tok.Word && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsSym(string s) => Kind == Tok.Sym && Text == s;
    /// <summary>A word or [bracketed] name, as a plain name.</summary>
    public bool IsIdent => Kind is Tok.Word or Tok.Name;
}

/// <summary>One statement ready for SQLite, with what the server must know about it.</summary>
sealed class Statement
{
    public string Sql;
    public string Verb = "";                 // SELECT, INSERT, UPDATE, DELETE, CREATE, ... (upper case)
    public string Target;                    // the table an INSERT/UPDATE/DELETE writes
    public HashSet<string> Tables = new(StringComparer.OrdinalIgnoreCase);
    public List<string> Params = new();      // @names used, without '@'
    public bool Notifiable = true;           // a query SQL Server accepts for notification: two-part table names, no *
}

static class TSql
{
    static readonly string[] TwoSyms = { "<>", ">=", "<=", "!=", "!<", "!>", "||" };

    public static List<Token> Tokenize(string sql)
    {
        var list = new List<Token>();
        int i = 0, n = sql.Length;
        while (i < n)
        {
            char c = sql[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < n && sql[i + 1] == '*') { int e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; continue; }
            if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\''))
            {
                if (c != '\'') i++;
                var sb = new StringBuilder();
                i++;
                while (i < n)
                {
                    if (sql[i] == '\'') { if (i + 1 < n && sql[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                    sb.Append(sql[i++]);
                }
                list.Add(new Token(Tok.Str, sb.ToString()));
                continue;
            }
            if (c == '[' || c == '"')
            {
                char close = c == '[' ? ']' : '"';
                var sb = new StringBuilder();
                i++;
                while (i < n)
                {
                    if (sql[i] == close) { if (i + 1 < n && sql[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
                    sb.Append(sql[i++]);
                }
                list.Add(new Token(Tok.Name, sb.ToString()));
                continue;
            }
            if (c == '@')
            {
                int s = i++;
                while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] is '_' or '@' or '#' or '$')) i++;
                list.Add(new Token(Tok.Param, sql[s..i]));
                continue;
            }
            if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1])))
            {
                int s = i;
                while (i < n && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
                if (i < n && (sql[i] == 'e' || sql[i] == 'E') && i + 1 < n && (char.IsDigit(sql[i + 1]) || sql[i + 1] is '+' or '-')) { i += 2; while (i < n && char.IsDigit(sql[i])) i++; }
                list.Add(new Token(Tok.Num, sql[s..i]));
                continue;
            }
            if (char.IsLetter(c) || c == '_' || c == '#')
            {
                int s = i;
                while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] is '_' or '#' or '$')) i++;
                list.Add(new Token(Tok.Word, sql[s..i]));
                continue;
            }
            if (i + 1 < n && Array.IndexOf(TwoSyms, sql.Substring(i, 2)) >= 0) { list.Add(new Token(Tok.Sym, sql.Substring(i, 2))); i += 2; continue; }
            list.Add(new Token(Tok.Sym, c.ToString()));
            i++;
        }
        return list;
    }

    /// <summary>
    /// Splits tokens into statements at top-level semicolons, and where T-SQL starts a new statement without one
    /// (INSERT ... VALUES (...) SELECT @@IDENTITY): at SELECT/INSERT/UPDATE/DELETE outside brackets, unless the
    /// SELECT belongs to the statement (INSERT ... SELECT, UNION SELECT).
    /// </summary>
    public static List<List<Token>> Split(List<Token> tokens)
    {
        var result = new List<List<Token>>();
        var cur = new List<Token>();
        int depth = 0;
        foreach (var t in tokens)
        {
            if (t.IsSym(";") && depth == 0) { if (cur.Count > 0) result.Add(cur); cur = new(); continue; }
            if (depth == 0 && cur.Count > 0 && (t.Is("SELECT") || t.Is("INSERT") || t.Is("UPDATE") || t.Is("DELETE")) && !cur[0].Is("CREATE") && !cur[0].Is("WITH"))
            {
                var prev = cur[^1];
                bool partOfStatement = prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || prev.Is("AS")
                    || (t.Is("SELECT") && cur[0].Is("INSERT") && !cur.Any(x => x.Is("VALUES")));
                if (!partOfStatement) { result.Add(cur); cur = new(); }
            }
            if (t.IsSym("(")) depth++;
            if (t.IsSym(")")) depth--;
            cur.Add(t);
        }
        if (cur.Count > 0) result.Add(cur);
        return result;
    }

    static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";
    static string Literal(string s) => "'" + s.Replace("'", "''") + "'";
    const string Now = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')";
    const string UtcNow = "strftime('%Y-%m-%d %H:%M:%f','now')";

    /// <summary>Translates one DML statement (SELECT/INSERT/UPDATE/DELETE...) to SQLite.</summary>
    public static Statement Translate(List<Token> toks, Func<string, bool> isTextColumn, Func<string, bool> isTextParam = null)
    {
        var st = new Statement();
        for (int k = 0; k < toks.Count; k++)
        {
            if (toks[k].IsSym("*") && k > 0 && (toks[k - 1].Is("SELECT") || toks[k - 1].IsSym(",") || toks[k - 1].IsSym("."))) st.Notifiable = false;
            if ((toks[k].Is("FROM") || toks[k].Is("JOIN")) && k + 2 < toks.Count && toks[k + 1].IsIdent && !toks[k + 2].IsSym(".")) st.Notifiable = false;
        }
        toks = DropDboPrefixes(toks);
        if (toks.Count > 0 && toks[0].Kind == Tok.Word) st.Verb = toks[0].Text.ToUpperInvariant();
        // tables read or written
        for (int k = 0; k < toks.Count - 1; k++)
        {
            if ((toks[k].Is("FROM") || toks[k].Is("JOIN") || toks[k].Is("INTO") || (k == 0 && toks[k].Is("UPDATE"))) && toks[k + 1].IsIdent)
                st.Tables.Add(toks[k + 1].Text);
        }
        if (st.Verb == "INSERT") st.Target = toks.SkipWhile(t => !t.Is("INTO")).Skip(1).FirstOrDefault(t => t.IsIdent)?.Text;
        else if (st.Verb == "UPDATE") st.Target = toks.Count > 1 ? toks[1].Text : null;
        else if (st.Verb == "DELETE") st.Target = toks.Skip(1).FirstOrDefault(t => t.IsIdent && !t.Is("FROM"))?.Text;

        var sb = new StringBuilder();
        var limits = new Stack<(int depth, string n)>();
        int depth = 0;
        for (int k = 0; k < toks.Count; k++)
        {
            var t = toks[k];
            Token Next(int o = 1) => k + o < toks.Count ? toks[k + o] : null;
            string piece;
            switch (t.Kind)
            {
                case Tok.Str: piece = Literal(t.Text); break;
                case Tok.Name: piece = Quote(t.Text); break;
                case Tok.Num: piece = t.Text; break;
                case Tok.Param:
                    // @@IDENTITY and SCOPE_IDENTITY() both become the same @__identity value,
                    // while SQL Server keeps them apart: @@IDENTITY also counts identity values
                    // that triggers generate in other scopes.
                    if (t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)) piece = "@__identity";
                    else if (t.Text.Equals("@@ROWCOUNT", StringComparison.OrdinalIgnoreCase)) piece = "@__rowcount";
                    else { piece = t.Text; st.Params.Add(t.Text[1..]); }
                    if (piece.StartsWith("@__")) st.Params.Add(piece[1..]);
                    break;
                case Tok.Word:
                    {
                        var up = t.Text.ToUpperInvariant();
                        bool call = Next()?.IsSym("(") == true;
                        if (up == "TOP" && (k > 0 && (toks[k - 1].Is("SELECT") || toks[k - 1].Is("DISTINCT"))))
                        {
                            string n;
                            if (Next()?.IsSym("(") == true) { n = Next(2).Text; k += 3; } else { n = Next().Text; k += 1; }
                            if (n.StartsWith("@")) st.Params.Add(n[1..]);
                            limits.Push((depth, n));
                            continue;
                        }
                        // The NOLOCK table hint is removed and has no effect here, whereas SQL
                        // Server reads the table without taking shared locks and can return
                        // uncommitted rows.
                        if (up == "WITH" && call && Next(2)?.Is("NOLOCK") == true) { k += 3; continue; }
                        if ((up == "GETDATE" || up == "GETUTCDATE" || up == "SYSDATETIME" || up == "SCOPE_IDENTITY") && call && Next(2)?.IsSym(")") == true)
                        {
                            piece = up == "GETUTCDATE" ? UtcNow : up == "SCOPE_IDENTITY" ? "@__identity" : Now;
                            if (up == "SCOPE_IDENTITY") st.Params.Add("__identity");
                            k += 2;
                            break;
                        }
                        piece = call ? up switch { "ISNULL" => "IFNULL", "LEN" => "LENGTH", "SUBSTRING" => "SUBSTR", _ => t.Text } : t.Text;
                        break;
                    }
                default:
                    if (t.IsSym("(")) depth++;
                    if (t.IsSym(")"))
                    {
                        if (limits.Count > 0 && limits.Peek().depth == depth) { sb.Append(" LIMIT ").Append(limits.Pop().n); }
                        depth--;
                    }
                    piece = t.Text;
                    if (t.IsSym("+") && k > 0 && (IsText(toks[k - 1], isTextColumn, isTextParam) || IsText(Next(), isTextColumn, isTextParam))) piece = "||";
                    break;
            }
            if (sb.Length > 0) sb.Append(' ');
            sb.Append(piece);
        }
        while (limits.Count > 0) sb.Append(" LIMIT ").Append(limits.Pop().n);
        st.Sql = sb.ToString();
        return st;
    }

    /// <summary>Whether T-SQL's + next to this token joins text: a string, a text column, a text parameter.</summary>
    static bool IsText(Token t, Func<string, bool> isTextColumn, Func<string, bool> isTextParam) =>
        t != null && (t.Kind == Tok.Str || (t.IsIdent && isTextColumn(t.Text)) || (t.Kind == Tok.Param && isTextParam != null && isTextParam(t.Text[1..])));

    static List<Token> DropDboPrefixes(List<Token> toks)
    {
        var r = new List<Token>(toks.Count);
        for (int k = 0; k < toks.Count; k++)
        {
            if (toks[k].IsIdent && toks[k].Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) && k + 1 < toks.Count && toks[k + 1].IsSym(".")) { k++; continue; }
            r.Add(toks[k]);
        }
        return r;
    }

    static readonly HashSet<string> TextTypes = new(StringComparer.OrdinalIgnoreCase)
        { "char", "varchar", "nchar", "nvarchar", "text", "ntext", "uniqueidentifier", "sysname", "xml" };

    /// <summary>Splits a T-SQL script into batches at GO lines.</summary>
    public static IEnumerable<string> Batches(string script) =>
        Regex.Split(script, @"^\s*GO\s*;?\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase).Where(b => b.Trim().Length > 0);

    /// <summary>
    /// Translates a CREATE TABLE statement: keeps the T-SQL column types (so results carry them), makes an
    /// IDENTITY column SQLite's INTEGER PRIMARY KEY AUTOINCREMENT, and compares text as SQL Server's default
    /// collation does (CI_AS, see Database.Open).
    /// </summary>
    public static string TranslateCreateTable(List<Token> toks)
    {
        toks = DropDboPrefixes(toks);
        int open = toks.FindIndex(t => t.IsSym("("));
        var head = string.Join(" ", toks.Take(open).Select(Render));
        // column definitions and constraints at depth 1
        var parts = new List<List<Token>>();
        var cur = new List<Token>();
        int depth = 0, end = toks.Count;
        for (int k = open + 1; k < toks.Count; k++)
        {
            var t = toks[k];
            if (t.IsSym("(")) depth++;
            if (t.IsSym(")")) { if (depth == 0) { end = k; break; } depth--; }
            if (t.IsSym(",") && depth == 0) { parts.Add(cur); cur = new(); continue; }
            cur.Add(t);
        }
        if (cur.Count > 0) parts.Add(cur);
        bool hasIdentity = parts.Any(p => p.Any(t => t.Is("IDENTITY")));
        var defs = new List<string>();
        foreach (var p in parts)
        {
            bool isConstraint = p[0].Is("CONSTRAINT") || p[0].Is("PRIMARY") || p[0].Is("UNIQUE") || p[0].Is("FOREIGN") || p[0].Is("CHECK");
            if (isConstraint)
            {
                if (hasIdentity && p.Any(t => t.Is("PRIMARY"))) continue; // the identity column is the key
                // Foreign key constraints are left out of the SQLite table, so rows whose
                // referenced key does not exist are accepted here where SQL Server rejects them.
                if (p.Any(t => t.Is("FOREIGN"))) continue;
                defs.Add(string.Join(" ", p.Where(t => !t.Is("CLUSTERED") && !t.Is("NONCLUSTERED")).Select(Render)));
                continue;
            }
            string col = Render(p[0]);
            string type = p.Count > 1 ? p[1].Text : "";
            int k = 2;
            if (p.Count > 2 && p[2].IsSym("(")) { int e = p.FindIndex(2, t => t.IsSym(")")); type += string.Concat(p.Skip(2).Take(e - 1).Select(t => t.Text)); k = e + 1; }
            var rest = p.Skip(k).ToList();
            if (rest.Any(t => t.Is("IDENTITY")))
            {
                // Only the presence of IDENTITY is checked: IDENTITY(100,5) still numbers rows the
                // way SQLite's AUTOINCREMENT does, from 1 in steps of 1, while SQL Server starts
                // at the seed and adds the increment.
                defs.Add(col + " integer PRIMARY KEY AUTOINCREMENT NOT NULL"); // lower case: reported as int, not as a computed value
                continue;
            }
            var sb = new StringBuilder(col).Append(' ').Append(StorageType(type));
            for (int r = 0; r < rest.Count; r++)
            {
                var t = rest[r];
                if (t.Is("CLUSTERED") || t.Is("NONCLUSTERED") || t.Is("ROWGUIDCOL")) continue;
                if (t.Is("CONSTRAINT") && r + 1 < rest.Count && rest[r + 1].IsIdent && rest.Skip(r + 2).FirstOrDefault()?.Is("DEFAULT") == true) { r++; continue; }
                if (t.Is("GETDATE") || t.Is("GETUTCDATE")) { sb.Append(' ').Append(t.Is("GETDATE") ? Now : UtcNow); r += 2; continue; }
                if (t.Is("NEWID")) { sb.Append(" (upper(hex(randomblob(4)))||'-'||upper(hex(randomblob(2)))||'-'||upper(hex(randomblob(2)))||'-'||upper(hex(randomblob(2)))||'-'||upper(hex(randomblob(6))))"); r += 2; continue; }
                sb.Append(' ').Append(Render(t));
            }
            var baseType = Regex.Match(type, @"^\w+").Value;
            if (TextTypes.Contains(baseType)) sb.Append(" COLLATE CI_AS");
            defs.Add(sb.ToString());
        }
        return head + " (" + string.Join(", ", defs) + ")";
    }

    /// <summary>
    /// The declared type kept in SQLite: the T-SQL name without its length, decimal(18,4) as decimal_18_4 (SQLite
    /// reports declared types without their brackets); none of these names changes SQLite's type affinity.
    /// </summary>
    static string StorageType(string type)
    {
        var m = Regex.Match(type, @"^(\w+)\s*(?:\((\w+)\s*(?:,\s*(\d+))?\))?");
        var name = m.Groups[1].Value.ToLowerInvariant();
        if (name is "decimal" or "numeric" && m.Groups[2].Success) return $"decimal_{m.Groups[2].Value}_{(m.Groups[3].Success ? m.Groups[3].Value : "0")}";
        return name;
    }

    public static string Render(Token t) => t.Kind switch
    {
        Tok.Str => Literal(t.Text),
        Tok.Name => Quote(t.Text),
        _ => t.Text,
    };

    /// <summary>Renders DDL other than CREATE TABLE (CREATE INDEX, DROP TABLE...).</summary>
    public static string TranslateDdl(List<Token> toks) =>
        string.Join(" ", DropDboPrefixes(toks).Where(t => !t.Is("CLUSTERED") && !t.Is("NONCLUSTERED")).Select(Render));
}
