using System;
using System.Data;
using System.Data.OracleClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using C1.Win.C1TrueDBGrid;

namespace ClasseBelvebex
{
    /// <summary>What the ERP's screens share: their grids, saving, printing, hidden fields and reports.</summary>
    public partial class ClasseBelvebex
    {
        /// <summary>A new grid of the house style: filling its panel, rows may be added, changed and deleted.</summary>
        public C1TrueDBGrid CriaGrade(decimal estilo)
        {
            return new C1TrueDBGrid
            {
                Dock = DockStyle.Fill,
                AllowAddNew = true,
                AllowDelete = true,
                AllowUpdate = true,
                VisualStyle = (C1.Win.C1TrueDBGrid.VisualStyle)Math.Min(7, (int)estilo + 1)
            };
        }

        /// <summary>The input panels' visual style of a style code.</summary>
        public C1.Win.C1InputPanel.VisualStyle EstiloPainel(decimal estilo)
        {
            return (C1.Win.C1InputPanel.VisualStyle)Math.Min(7, (int)estilo + 1);
        }

        /// <summary>
        /// Saves the pending changes of tabela (or, when it is Nothing, of the adapter's table in ds)
        /// on the session in one transaction; an error goes to the caller with nothing saved, and every
        /// change still pending for another try (the caller accepts them once Salva returns).
        /// </summary>
        public void Salva(string sessao, OracleDataAdapter adapter, DataSet ds, DataTable tabela)
        {
            if (tabela == null)
            {
                Match de = Regex.Match(adapter.SelectCommand.CommandText, @"\bfrom\s+(\w+)", RegexOptions.IgnoreCase);
                tabela = ds.Tables.Cast<DataTable>().First(t => de.Success && string.Equals(t.TableName, de.Groups[1].Value, StringComparison.OrdinalIgnoreCase));
            }
            Sessao = sessao;
            using (OracleConnection cn = ConexaoBanco())
            {
                cn.Open();
                OracleTransaction tx = cn.BeginTransaction();
                OracleCommand[] comandos = { adapter.InsertCommand, adapter.UpdateCommand, adapter.DeleteCommand };
                OracleConnection[] antes = comandos.Select(c => c == null ? null : c.Connection).ToArray();
                try
                {
                    foreach (OracleCommand c in comandos.Where(c => c != null)) { c.Connection = cn; c.Transaction = tx; }
                    adapter.AcceptChangesDuringUpdate = false;
                    adapter.Update(tabela.GetChanges() == null ? tabela.Clone() : tabela);
                    tx.Commit();
                }
                catch
                {
                    tx.Rollback();
                    throw;
                }
                finally
                {
                    for (int i = 0; i < comandos.Length; i++)
                        if (comandos[i] != null) { comandos[i].Connection = antes[i]; comandos[i].Transaction = null; }
                }
            }
        }

        /// <summary>
        /// Prints the grid as it shows (visible columns, their captions and texts) under a header
        /// with the company and branch and the title, in a print preview; True prints portrait.
        /// </summary>
        public void ImprimeGrade(C1TrueDBGrid grade, int empresa, int filial, string titulo, bool retrato)
        {
            string nomeEmpresa = DBRetornaValor("select fantasia||' ('||empresa||'/'||filial||')' from sist_empresa where empresa = :p0 and filial = :p1", empresa, filial);
            var colunas = grade.Columns.Where(c => grade.Splits[0].DisplayColumns[c.DataField].Visible).ToList();
            var linhas = new System.Collections.Generic.List<string[]>();
            for (int r = 0; r < grade.RowCount; r++)
                linhas.Add(colunas.Select(c => c.CellText(r)).ToArray());
            var doc = new PrintDocument { DocumentName = titulo };
            doc.DefaultPageSettings.Landscape = !retrato;
            int proxima = 0;
            float[] larguras = null;
            doc.BeginPrint += (s, e) => { proxima = 0; larguras = null; };
            doc.PrintPage += (s, e) =>
            {
                // Drawn in points: on Mono's printer, text placed in hundredths of an inch lands as if they were points.
                e.Graphics.PageUnit = GraphicsUnit.Point;
                var margem = new RectangleF(e.MarginBounds.X * .72f, e.MarginBounds.Y * .72f, e.MarginBounds.Width * .72f, e.MarginBounds.Height * .72f);
                // Each column as wide as its caption or widest value as this printer measures them (once a
                // print), and a gap; the rows shrink as a whole to the page's width (a font made smaller sets
                // each letter on whole points), so every value prints whole.
                Font fonte = grade.Font, negrito = new Font(grade.Font, FontStyle.Bold);
                larguras = larguras ?? colunas.Select((c, i) => linhas.Select(l => e.Graphics.MeasureString(l[i], fonte).Width).Concat(new[] { e.Graphics.MeasureString(c.Caption, negrito).Width }).Max() + fonte.GetHeight(e.Graphics) / 2).ToArray();
                float escala = Math.Min(1f, margem.Width / Math.Max(1, larguras.Sum()));
                float y = margem.Top, altura = fonte.GetHeight(e.Graphics) + 2;
                e.Graphics.DrawString(nomeEmpresa, negrito, Brushes.Black, margem.Left, y); y += negrito.GetHeight(e.Graphics) + 2;
                e.Graphics.DrawString(titulo, negrito, Brushes.Black, margem.Left, y); y += negrito.GetHeight(e.Graphics) * 1.5f;
                // Scaled, not moved: Mono's preview moves text by a translation taken in other units.
                e.Graphics.ScaleTransform(escala, escala);
                float fim = margem.Bottom / escala;
                y /= escala;
                Action<string[], Font> linha = (celulas, f) =>
                {
                    float x = margem.Left / escala;
                    for (int c = 0; c < colunas.Count; c++)
                    {
                        // Drawn at a point: in the preview, Mono clips text given a box away.
                        e.Graphics.DrawString(celulas[c], f, Brushes.Black, x, y);
                        x += larguras[c];
                    }
                    y += altura;
                };
                linha(colunas.Select(c => c.Caption).ToArray(), negrito);
                while (proxima < linhas.Count && y + altura < fim) linha(linhas[proxima++], fonte);
                // Mono's printer keeps one Graphics for every page.
                e.Graphics.ResetTransform();
                e.HasMorePages = proxima < linhas.Count;
            };
            using (var previa = new PrintPreviewDialog { Document = doc, Text = titulo })
            {
                // Mono's preview only writes "do print here" for its print button (tag 0): it prints here.
                ToolBar barra = previa.Controls.OfType<ToolBar>().First();
                barra.ButtonClick += (s, e) => { if (Equals(e.Button.Tag, 0)) { doc.PrintController = new StandardPrintController(); doc.Print(); } };
                previa.ShowDialog();
            }
        }

        /// <summary>Hides the controls of the form that sist_campo_oculto lists for the program.</summary>
        public void EsconderCampos(int programa, Form form)
        {
            using (OracleConnection cn = ConexaoBanco())
            {
                var cmd = new OracleCommand("select campo from sist_campo_oculto where programa = :programa", cn);
                cmd.Parameters.AddWithValue("programa", programa);
                cn.Open();
                using (OracleDataReader r = cmd.ExecuteReader())
                    while (r.Read())
                        foreach (Control c in form.Controls.Find(r.GetString(0), true)) c.Visible = false;
            }
        }

        /// <summary>Runs the Oracle Reports runtime with the report's command line.</summary>
        public void GeraRelatorioReports(string argumentos)
        {
            Process.Start(@"c:\Belvebex\oracle\bin\rwrun60.exe", argumentos);
        }
    }
}
