// Stand-in for System.Data.OracleClient: rewrites the Oracle SQL that the program sends into what
// PostgreSQL with orafce runs. Only what the project's SQL uses and orafce lacks is changed:
// '' as NULL, bare sysdate, rownum, (+) outer joins and the user DDL.
using System.Collections.Generic;
using System.Text;
using System.Text.RegularExpressions;

namespace System.Data.OracleClient
{
    internal static class OracleSql
    {
        const char Literal = '\u0001';
        const char Externa = '\u0002';
        const RegexOptions Opcoes = RegexOptions.IgnoreCase | RegexOptions.Singleline;

        public static string Traduz(string sql)
        {
            // String literals are set aside so that nothing below looks inside them; '' is NULL in Oracle.
            var literais = new List<string>();
            string s = Regex.Replace(sql, "'(?:[^']|'')*'", m =>
            {
                if (m.Value == "''") return "NULL";
                literais.Add(m.Value);
                return Literal + (literais.Count - 1).ToString() + Literal;
            });

            string ddl = TraduzDDL(s);
            if (ddl != null) return Restaura(ddl, literais);

            s = Regex.Replace(s, @"\bsysdate\b(?!\s*\()", "sysdate()", Opcoes);
            s = Regex.Replace(s, @"\(\s*\+\s*\)", Externa.ToString());
            s = TraduzBloco(s);
            return Restaura(s, literais);
        }

        static string Restaura(string s, List<string> literais)
        {
            return Regex.Replace(s, Literal + @"(\d+)" + Literal, m => literais[int.Parse(m.Groups[1].Value)]);
        }

        // drop user X cascade / create user X identified by P ... / grant dba to X
        static string TraduzDDL(string s)
        {
            // Oracle refuses to drop a user who owns objects unless CASCADE is written, but here
            // the schema and everything the role owns are dropped either way.
            Match m = Regex.Match(s, @"^\s*drop\s+user\s+(\w+)(\s+cascade)?\s*;?\s*$", Opcoes);
            if (m.Success)
            {
                string u = m.Groups[1].Value.ToLower();
                return "drop schema " + u + " cascade; drop owned by " + u + "; drop role " + u;
            }
            m = Regex.Match(s, @"^\s*create\s+user\s+(\w+)\s+identified\s+by\s+(\S+?)(\s.*)?;?\s*$", Opcoes);
            if (m.Success)
            {
                string u = m.Groups[1].Value.ToLower();
                string senha = m.Groups[2].Value.Trim('"').Replace("'", "''");
                // Any clauses after the password, such as tablespaces or quotas, are ignored. The
                // role can also log in at once, while a new Oracle user needs CREATE SESSION
                // first.
                return "create role " + u + " login password '" + senha + "'; create schema " + u + " authorization " + u;
            }
            m = Regex.Match(s, @"^\s*grant\s+dba\s+to\s+(\w+)\s*;?\s*$", Opcoes);
            if (m.Success)
                return "alter role " + m.Groups[1].Value.ToLower() + " superuser";
            return null;
        }

        // Rewrites the subqueries in parentheses first, then the block itself.
        static string TraduzBloco(string s)
        {
            var sb = new StringBuilder();
            int i = 0;
            while (i < s.Length)
            {
                if (s[i] == '(')
                {
                    int fim = Fecha(s, i);
                    string dentro = TraduzBloco(s.Substring(i + 1, fim - i - 1));
                    Match decode = Regex.Match(sb.ToString(), @"\bdecode\s*$", Opcoes);
                    if (decode.Success)
                    {
                        sb.Length = decode.Index;
                        sb.Append(TraduzDecode(dentro));
                    }
                    else sb.Append('(').Append(dentro).Append(')');
                    i = fim + 1;
                }
                else
                {
                    sb.Append(s[i]);
                    i++;
                }
            }
            s = sb.ToString();
            if (!Regex.IsMatch(s, @"^\s*select\b", Opcoes)) return s;
            if (s.IndexOf(Externa) >= 0) s = TraduzJuncaoExterna(s);
            return TraduzRownum(s);
        }

        // decode(x, a1, r1, ..., padrão) compares like Oracle, NULL matching NULL.
        static string TraduzDecode(string argumentos)
        {
            List<string> a = Divide(argumentos, ",");
            var sb = new StringBuilder("(case");
            for (int k = 1; k + 1 < a.Count; k += 2)
            {
                string chave = a[k].Trim();
                // Only a key written as null matches a NULL value. A key expression that yields
                // NULL goes through =, which never holds, while Oracle's decode would match it.
                if (chave.Equals("null", StringComparison.OrdinalIgnoreCase))
                    sb.Append(" when (").Append(a[0]).Append(") is null then ").Append(a[k + 1]);
                else
                    sb.Append(" when (").Append(a[0]).Append(") = (").Append(chave).Append(") then ").Append(a[k + 1]);
            }
            if (a.Count % 2 == 0) sb.Append(" else ").Append(a[a.Count - 1]);
            return sb.Append(" end)").ToString();
        }

        static int Fecha(string s, int abre)
        {
            int nivel = 0;
            for (int i = abre; i < s.Length; i++)
            {
                if (s[i] == '(') nivel++;
                else if (s[i] == ')' && --nivel == 0) return i;
            }
            return s.Length;
        }

        // Positions of a keyword at the block's own level (outside parentheses).
        static int Acha(string s, string palavra, int desde)
        {
            int nivel = 0;
            bool palavraInteira = char.IsLetter(palavra[0]);
            var re = new Regex(@"\G" + (palavraInteira ? palavra + @"\b" : Regex.Escape(palavra)), Opcoes);
            for (int i = desde; i < s.Length; i++)
            {
                if (s[i] == '(') nivel++;
                else if (s[i] == ')') nivel--;
                else if (nivel == 0 && (!palavraInteira || i == 0 || !char.IsLetterOrDigit(s[i - 1]) && s[i - 1] != '_') && re.IsMatch(s, i)) return i;
            }
            return -1;
        }

        static List<string> Divide(string s, string separador)
        {
            var partes = new List<string>();
            int inicio = 0;
            for (int pos = Acha(s, separador, 0); pos >= 0; pos = Acha(s, separador, pos + 1))
            {
                partes.Add(s.Substring(inicio, pos - inicio));
                inicio = pos + separador.Length;
            }
            partes.Add(s.Substring(inicio));
            return partes;
        }

        static int FimDaClausula(string s, int desde)
        {
            int fim = s.Length;
            foreach (string k in new[] { "group", "order", "having", "union", "minus", "connect", "for", "limit" })
            {
                int p = Acha(s, k, desde);
                if (p >= 0 && p < fim) fim = p;
            }
            return fim;
        }

        // "rownum = n" / "rownum <= n" / "rownum < n" among the conditions becomes a LIMIT of the block.
        static string TraduzRownum(string s)
        {
            int onde = Acha(s, "where", 0);
            if (onde < 0) return s;
            int fim = FimDaClausula(s, onde);
            List<string> conds = Divide(s.Substring(onde + 5, fim - onde - 5), "and");
            int limite = -1;
            for (int c = conds.Count - 1; c >= 0; c--)
            {
                Match m = Regex.Match(conds[c], @"^\s*rownum\s*(<=|<|=)\s*(\d+)\s*$", Opcoes);
                if (!m.Success) continue;
                // In Oracle, rownum = n with n above 1 returns no rows, since rownum is given only
                // to rows that pass. Here it becomes limit n.
                limite = int.Parse(m.Groups[2].Value) - (m.Groups[1].Value == "<" ? 1 : 0);
                conds.RemoveAt(c);
            }
            if (limite < 0) return s;
            string where = conds.Count == 0 ? " " : " where " + string.Join(" and ", conds) + " ";
            // The limit goes after any order by, so it keeps the first rows of the sorted result,
            // while Oracle numbers a block's rows before sorting them.
            return s.Substring(0, onde) + where + s.Substring(fim) + " limit " + limite;
        }

        // Oracle's (+) joins become LEFT JOINs: the tables named with (+) are joined last, each on its
        // own (+) conditions, and the other tables are cross joined.
        static string TraduzJuncaoExterna(string s)
        {
            int de = Acha(s, "from", 0);
            int onde = Acha(s, "where", de);
            if (de < 0 || onde < 0) return s.Replace(Externa.ToString(), "");
            int fim = FimDaClausula(s, onde);
            List<string> tabelas = Divide(s.Substring(de + 4, onde - de - 4), ",");
            List<string> conds = Divide(s.Substring(onde + 5, fim - onde - 5), "and");

            var opcionais = new Dictionary<string, List<string>>(StringComparer.OrdinalIgnoreCase);
            var restantes = new List<string>();
            foreach (string c in conds)
            {
                Match m = Regex.Match(c, @"(\w+)\.\w+\s*" + Externa);
                if (!m.Success) { restantes.Add(c); continue; }
                string alias = m.Groups[1].Value;
                if (!opcionais.ContainsKey(alias)) opcionais[alias] = new List<string>();
                opcionais[alias].Add(c.Replace(Externa.ToString(), "").Trim());
            }

            var obrigatorias = new List<string>();
            var juncoes = new StringBuilder();
            foreach (string t in tabelas)
            {
                string[] nomes = t.Trim().Split(new[] { ' ', '\t', '\r', '\n' }, StringSplitOptions.RemoveEmptyEntries);
                string alias = nomes[nomes.Length - 1];
                if (opcionais.ContainsKey(alias))
                    juncoes.Append(" left join ").Append(t.Trim()).Append(" on (").Append(string.Join(" and ", opcionais[alias])).Append(")");
                else
                    obrigatorias.Add(t.Trim());
            }
            string where = restantes.Count == 0 ? " " : " where " + string.Join(" and ", restantes) + " ";
            return s.Substring(0, de) + "from " + string.Join(" cross join ", obrigatorias) + juncoes + where + s.Substring(fim);
        }
    }
}
