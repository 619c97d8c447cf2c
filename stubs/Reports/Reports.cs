// Stand-in for the Oracle Reports 6i runtime (rwrun60.exe) that 001's report buttons start:
//   rwrun60.exe module=<file.rep> userid=user/password@database [destype=screen|file] [desname=<file>] [p_name=value ...]
// A module here is a plain text file: its "--" lines first (the first one is the report's title), then
// one select whose :p_name binds take the command line's parameters of those names. The report (title,
// p_titulo_programa, column captions and rows, tab-separated) is written to desname with destype=file;
// for the screen (the default) it is written to <module>.txt in REPORTS60_TMP (the temp folder when
// unset), as the runtime keeps its output there, and shown in a print preview.
using System;
using System.Collections.Generic;
using System.Data.OracleClient;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Reports
{
    internal static class Programa
    {
        [STAThread]
        private static int Main(string[] args)
        {
            var parametros = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (string a in args)
            {
                int igual = a.IndexOf('=');
                if (igual > 0) parametros[a.Substring(0, igual).Trim()] = a.Substring(igual + 1).Trim().Trim('\'', '"');
            }
            string modulo, login;
            if (!parametros.TryGetValue("module", out modulo) || !parametros.TryGetValue("userid", out login))
            {
                Console.Error.WriteLine("REP-0004: module e userid são obrigatórios.");
                return 1;
            }
            string arquivo = Local(modulo);
            if (!File.Exists(arquivo))
            {
                Console.Error.WriteLine("REP-0110: Não foi possível abrir o arquivo " + modulo + ".");
                return 1;
            }
            string[] linhas = File.ReadAllLines(arquivo, Encoding.UTF8);
            string titulo = linhas.Where(l => l.StartsWith("--")).Select(l => l.Substring(2).Trim()).FirstOrDefault() ?? Path.GetFileNameWithoutExtension(arquivo);
            string sql = string.Join("\n", linhas.Where(l => !l.StartsWith("--")));

            var relatorio = new List<string> { titulo };
            string programa;
            if (parametros.TryGetValue("p_titulo_programa", out programa)) relatorio.Add(programa);
            relatorio.Add("");
            try
            {
                using (var cn = new OracleConnection(Servicos.Conexao(login)))
                using (var cmd = new OracleCommand(sql, cn))
                {
                    foreach (Match m in Regex.Matches(sql, @":(\w+)"))
                        if (!cmd.Parameters.Cast<OracleParameter>().Any(p => string.Equals(p.ParameterName, m.Groups[1].Value, StringComparison.OrdinalIgnoreCase)))
                            cmd.Parameters.AddWithValue(m.Groups[1].Value, parametros.ContainsKey(m.Groups[1].Value) ? (object)parametros[m.Groups[1].Value] : DBNull.Value);
                    cn.Open();
                    using (OracleDataReader r = cmd.ExecuteReader())
                    {
                        relatorio.Add(string.Join("\t", Enumerable.Range(0, r.FieldCount).Select(r.GetName)));
                        while (r.Read()) relatorio.Add(string.Join("\t", Enumerable.Range(0, r.FieldCount).Select(i => Convert.ToString(r.GetValue(i)))));
                    }
                }
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("REP-0069: " + e.Message);
                return 1;
            }

            string destino, saida;
            bool tela = !parametros.TryGetValue("destype", out destino) || !string.Equals(destino, "file", StringComparison.OrdinalIgnoreCase);
            if (tela || !parametros.TryGetValue("desname", out saida))
                saida = Path.Combine(Environment.GetEnvironmentVariable("REPORTS60_TMP") ?? Path.GetTempPath(), Path.GetFileNameWithoutExtension(arquivo) + ".txt");
            File.WriteAllLines(saida, relatorio, Encoding.UTF8);
            if (tela) Previa(titulo, relatorio);
            return 0;
        }

        /// <summary>A Windows path (H:\Belvebex\Objetos\rel0121.rep) where it is not found as written: without its drive, with "/".</summary>
        static string Local(string caminho)
        {
            if (File.Exists(caminho)) return caminho;
            return Regex.Replace(caminho, @"^[A-Za-z]:", "").Replace('\\', '/');
        }

        /// <summary>The report's pages in the runtime's previewer.</summary>
        static void Previa(string titulo, List<string> relatorio)
        {
            var doc = new PrintDocument { DocumentName = titulo };
            int proxima = 0;
            doc.BeginPrint += (s, e) => proxima = 0;
            doc.PrintPage += (s, e) =>
            {
                // Drawn in points: on Mono's printer, text placed in hundredths of an inch lands as if they were points.
                e.Graphics.PageUnit = GraphicsUnit.Point;
                using (var fonte = new Font(FontFamily.GenericMonospace, 8))
                {
                    float y = e.MarginBounds.Top * .72f, altura = fonte.GetHeight(e.Graphics);
                    while (proxima < relatorio.Count && y + altura < e.MarginBounds.Bottom * .72f)
                    {
                        e.Graphics.DrawString(relatorio[proxima++].Replace("\t", "  |  "), fonte, Brushes.Black, e.MarginBounds.Left * .72f, y);
                        y += altura;
                    }
                }
                e.HasMorePages = proxima < relatorio.Count;
            };
            using (var previa = new PrintPreviewDialog { Document = doc, Text = titulo })
            {
                // Mono's preview only writes "do print here" for its print button (tag 0): it prints here.
                ToolBar barra = previa.Controls.OfType<ToolBar>().First();
                barra.ButtonClick += (s, e) => { if (Equals(e.Button.Tag, 0)) { doc.PrintController = new StandardPrintController(); doc.Print(); } };
                previa.ShowDialog();
            }
        }
    }
}
