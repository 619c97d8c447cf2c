// Stand-in for ComponentOne's C1FlexGrid over a WinForms DataGridView: row 0 is the fixed caption
// row (the column headers) and rows 1.. are the cells; a bound DataTable is shown from column 1, with
// column 0 as the fixed column. Cells, columns, styles by name, rows added as tab-separated text,
// cell images, owner-drawn styles and printing to a preview.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7 }
    public enum CellStyleEnum { Normal, Alternate, Fixed, Highlight, Focus, Editor, Search, Frozen, NewRow, EmptyArea, SelectedColumnHeader, SelectedRowHeader, GrandTotal, Subtotal0, Subtotal1, Subtotal2, Subtotal3, Subtotal4, Subtotal5 }
    public enum AllowSortingEnum { None, SingleColumn, MultiColumn }
    public enum AllowMergingEnum { None, Free, RestrictRows, RestrictCols, RestrictAll, FixedOnly, Spill, Nodes, Custom }
    public enum SelectionModeEnum { Default, Cell, CellRange, Row, RowRange, Column, ColumnRange, ListBox }
    public enum DrawModeEnum { Normal, OwnerDraw }
    public enum BorderStyleEnum { None, Flat, Double, Raised, Inset, Groove, Fillet, Dotted }
    public enum HighLightEnum { Never, Always, WithFocus }
    [Flags] public enum TreeStyleFlags { None = 0, Lines = 1, Symbols = 2, ButtonBar = 4, Leaf = 8, Simple = Lines | Symbols, Complete = Lines | Symbols | ButtonBar | Leaf }
    [Flags] public enum FileFlags { None = 0, IncludeFixedCells = 1, ExportMergedRanges = 2, AsDisplayed = 4, SaveMergedRanges = 8, VisibleOnly = 16, SelectedRowsOnly = 32 }
    [Flags] public enum PrintGridFlags { None = 0, ActualSize = 0, ExtendLastCol = 1, FitToPageWidth = 2, FitToPage = 4, ShowPreviewDialog = 8, ShowPageSetupDialog = 16, ShowPrintDialog = 32 }
    public enum AggregateEnum { None, Clear, Sum }
    public enum ImageAlignEnum { LeftCenter, CenterCenter, RightCenter, Stretch, Hide }

    public class CellBorder { public BorderStyleEnum Style { get; set; } public Color Color { get; set; } public int Width { get; set; } }

    public class CellStyle
    {
        public CellStyle(string name) { Name = name; Border = new CellBorder(); }
        public string Name { get; private set; }
        Color fundo, frente;
        Font fonte;
        internal Action Mudou;
        public Color BackColor { get { return fundo; } set { fundo = value; Mudou?.Invoke(); } }
        public Color ForeColor { get { return frente; } set { frente = value; Mudou?.Invoke(); } }
        public Font Font { get { return fonte; } set { fonte = value; Mudou?.Invoke(); } }
        public CellBorder Border { get; private set; }
        public StringTrimming Trimming { get; set; }
        public string Format { get; set; }
    }

    public class CellStyleCollection
    {
        readonly Dictionary<string, CellStyle> estilos = new Dictionary<string, CellStyle>(StringComparer.OrdinalIgnoreCase);
        public CellStyleCollection() { }
        public CellStyleCollection(string definicao) { }
        public CellStyle this[string name] { get { CellStyle e; return estilos.TryGetValue(name, out e) ? e : null; } }
        /// <summary>
        /// Built-in styles start empty here, so subtotal and grand total rows look like data rows
        /// until colors are set; in C1FlexGrid these styles come with colors of their own.
        /// </summary>
        public CellStyle this[CellStyleEnum style] { get { return Add(style.ToString()); } }
        /// <summary>Called when a style of the collection changes, so the grid that shows it repaints.</summary>
        internal Action Mudou;
        public CellStyle Add(string name)
        {
            CellStyle e;
            if (!estilos.TryGetValue(name, out e)) estilos[name] = e = new CellStyle(name) { Mudou = () => Mudou?.Invoke() };
            return e;
        }
        public CellStyle Normal { get { return Add("Normal"); } }
        public CellStyle Highlight { get { return Add("Highlight"); } }
        public CellStyle Fixed { get { return Add("Fixed"); } }
    }

    public class Column
    {
        readonly C1FlexGrid grade;
        internal readonly int Indice;
        internal Column(C1FlexGrid grade, int indice) { this.grade = grade; Indice = indice; }
        public int Index { get { return Indice; } }
        DataGridViewColumn Visual { get { return grade.Visual(Indice); } }
        public int Width { get { return Visual.Width; } set { Visual.Width = Math.Max(2, value); } }
        public bool Visible { get { return Visual.Visible; } set { Visual.Visible = value; } }
        public bool AllowEditing { get { return !Visual.ReadOnly; } set { Visual.ReadOnly = !value; } }
        public string Format { get { return Visual.DefaultCellStyle.Format; } set { Visual.DefaultCellStyle.Format = value; } }
        public string Caption { get { return Visual.HeaderText; } set { Visual.HeaderText = value; } }
        public string Name { get { return Visual.Name; } set { Visual.Name = value; } }
        /// <summary>
        /// ImageAlign is only stored, and cell images are always drawn at the cell's left, unlike
        /// C1FlexGrid, which places them by this setting.
        /// </summary>
        public ImageAlignEnum ImageAlign { get; set; }
        public bool Selected { get { return Visual.Selected; } set { Visual.Selected = value; } }
        /// <summary>
        /// DataType is only stored and does not change the type the column holds, unlike
        /// C1FlexGrid, where it sets the column's type used to convert and edit values.
        /// </summary>
        public Type DataType { get; set; }
        public object this[int row] { get { return grade[row, Indice]; } set { grade[row, Indice] = value; } }
    }

    public class ColumnCollection
    {
        readonly C1FlexGrid grade;
        internal ColumnCollection(C1FlexGrid grade) { this.grade = grade; }
        public int Count { get { return grade.Visuais.Count; } set { grade.AjustaColunas(value); } }
        /// <summary>
        /// Fixed always reads 0 here and setting it does nothing, unlike C1FlexGrid, where it sets
        /// the number of fixed columns.
        /// </summary>
        public int Fixed { get { return 0; } set { } }
        public int DefaultSize { get; set; } = 80;
        public Column this[int index] { get { return new Column(grade, index); } }
        public Column this[string name]
        {
            get
            {
                DataGridViewColumn v = grade.Visuais.Cast<DataGridViewColumn>().FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
                if (v == null) throw new ArgumentException("Coluna não encontrada: " + name);
                return new Column(grade, v.Index);
            }
        }
    }

    public class Row
    {
        readonly C1FlexGrid grade;
        readonly int indice;
        internal Row(C1FlexGrid grade, int indice) { this.grade = grade; this.indice = indice; }
        public object this[int col] { get { return grade[indice, col]; } set { grade[indice, col] = value; } }
        /// <summary>
        /// Row 0 always reads as visible, and its Visible and Height setters do nothing, while
        /// C1FlexGrid lets the fixed row be hidden or resized.
        /// </summary>
        public bool Visible { get { return indice == 0 || grade.Rows_(indice).Visible; } set { if (indice > 0) grade.Rows_(indice).Visible = value; } }
        public int Height { get { return indice == 0 ? grade.ColumnHeadersHeight : grade.Rows_(indice).Height; } set { if (indice > 0) grade.Rows_(indice).Height = value; } }
        /// <summary>
        /// Style is only stored and never applied to the row's cells, unlike C1FlexGrid, which
        /// paints the row with it.
        /// </summary>
        public CellStyle Style { get; set; }
        public object UserData { get; set; }
    }

    public class RowCollection
    {
        readonly C1FlexGrid grade;
        internal RowCollection(C1FlexGrid grade) { this.grade = grade; }
        /// <summary>Rows, the fixed caption row included.</summary>
        public int Count { get { return grade.Linhas.Count + 1; } set { grade.AjustaLinhas(value - 1); } }
        /// <summary>
        /// Fixed always reads 1 and setting it does nothing, unlike C1FlexGrid, where it sets the
        /// number of fixed rows; here the caption row is the only fixed row.
        /// </summary>
        public int Fixed { get { return 1; } set { } }
        public Row this[int index] { get { return new Row(grade, index); } }
    }

    public class GridTree
    {
        readonly C1FlexGrid grade;
        internal GridTree(C1FlexGrid grade) { this.grade = grade; }
        public TreeStyleFlags Style { get; set; }
        public int Column { get; set; }
        public void Clear() { }

        /// <summary>
        /// Shows the rows down to the outline level given: the grand total is level 0, the subtotals
        /// of group level n are level n + 1, and the data rows lie one level below the deepest subtotal.
        /// </summary>
        public void Show(int level)
        {
            var linhas = grade.Linhas.Cast<DataGridViewRow>().ToList();
            int dados = linhas.Where(r => r.Tag is int).Select(r => (int)r.Tag + 1).DefaultIfEmpty(0).Max();
            grade.CurrentCell = null;
            foreach (DataGridViewRow r in linhas) r.Visible = (r.Tag is int ? (int)r.Tag : dados) <= level;
        }
    }

    public class GridPrinter
    {
        public Font HeaderFont { get; set; }
        public Font FooterFont { get; set; }
        public PrintDocument PrintDocument { get; internal set; }
    }

    public class OwnerDrawCellEventArgs : EventArgs
    {
        internal OwnerDrawCellEventArgs(int row, int col, CellStyle style) { Row = row; Col = col; Style = style; }
        public int Row { get; private set; }
        public int Col { get; private set; }
        public CellStyle Style { get; set; }
        public string Text { get; set; }
        public bool Handled { get; set; }
    }

    public delegate void OwnerDrawCellEventHandler(object sender, OwnerDrawCellEventArgs e);

    public class C1FlexGrid : DataGridView, ISupportInitialize
    {
        readonly Dictionary<Point, Image> imagens = new Dictionary<Point, Image>();
        object fonte;
        DataView vista;

        public C1FlexGrid()
        {
            Cols = new ColumnCollection(this);
            Rows = new RowCollection(this);
            Styles = new CellStyleCollection();
            Tree = new GridTree(this);
            PrintParameters = new GridPrinter();
            RowHeadersVisible = false;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing;
            AjustaColunas(10);
            CellFormatting += Formata;
            CellPainting += (s, e) =>
            {
                Image img;
                if (e.RowIndex < 0 || !imagens.TryGetValue(new Point(e.ColumnIndex, e.RowIndex + 1), out img) || img == null) return;
                e.Paint(e.CellBounds, DataGridViewPaintParts.All);
                e.Graphics.DrawImage(img, e.CellBounds.Left + 2, e.CellBounds.Top + 1, Math.Min(img.Width, e.CellBounds.Height - 2), Math.Min(img.Height, e.CellBounds.Height - 2));
                e.Handled = true;
            };
        }

        internal DataGridViewColumnCollection Visuais { get { return base.Columns; } }
        internal DataGridViewRowCollection Linhas { get { return base.Rows; } }
        internal DataGridViewRow Rows_(int linha) { return base.Rows[linha - 1]; }
        internal DataGridViewColumn Visual(int col) { return base.Columns[col]; }

        public ColumnCollection Cols { get; private set; }
        public new RowCollection Rows { get; private set; }
        CellStyleCollection estilos;
        public CellStyleCollection Styles { get { return estilos; } set { estilos = value; estilos.Mudou = Invalidate; } }
        public GridTree Tree { get; private set; }
        public GridPrinter PrintParameters { get; private set; }
        /// <summary>
        /// ColumnInfo, VisualStyle, AllowSorting, AllowMerging, SelectionMode and HighLight are
        /// only stored here and change nothing the grid does, unlike C1FlexGrid, where each sets
        /// how the grid looks or behaves.
        /// </summary>
        public string ColumnInfo { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public AllowSortingEnum AllowSorting { get; set; }
        public AllowMergingEnum AllowMerging { get; set; }
        public new SelectionModeEnum SelectionMode { get; set; }
        public DrawModeEnum DrawMode { get; set; }
        public HighLightEnum HighLight { get; set; }
        public bool AllowAddNew { get { return AllowUserToAddRows; } set { AllowUserToAddRows = value; } }
        public bool AllowDelete { get { return AllowUserToDeleteRows; } set { AllowUserToDeleteRows = value; } }
        public bool AllowEditing { get { return !ReadOnly; } set { ReadOnly = !value; } }
        public event OwnerDrawCellEventHandler OwnerDrawCell;
        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>The current row (1.. for cells) and column.</summary>
        public int Row
        {
            get { return CurrentCell == null ? -1 : CurrentCell.RowIndex + 1; }
            set { if (value >= 1 && value <= Linhas.Count && Visuais.Count > 0) CurrentCell = base[Math.Max(0, Col), value - 1]; }
        }

        public int Col
        {
            get { return CurrentCell == null ? -1 : CurrentCell.ColumnIndex; }
            set { if (value >= 0 && value < Visuais.Count && Linhas.Count > 0) CurrentCell = base[value, Math.Max(0, Row - 1)]; }
        }

        internal void AjustaColunas(int n)
        {
            while (Visuais.Count > n) Visuais.RemoveAt(Visuais.Count - 1);
            while (Visuais.Count < n) Visuais.Add(new DataGridViewTextBoxColumn { Name = "Column" + Visuais.Count, HeaderText = "", Width = Cols.DefaultSize, SortMode = DataGridViewColumnSortMode.NotSortable });
        }

        internal void AjustaLinhas(int n)
        {
            while (Linhas.Count > Math.Max(0, n)) Linhas.RemoveAt(Linhas.Count - 1);
            while (Linhas.Count < n) Linhas.Add();
        }

        /// <summary>A cell: row 0 holds the captions.</summary>
        public object this[int row, int col]
        {
            get { return row == 0 ? (object)Visual(col).HeaderText : base[col, row - 1].Value; }
            set
            {
                if (row == 0) Visual(col).HeaderText = Convert.ToString(value);
                else base[col, row - 1].Value = value;
            }
        }

        public object this[int row, string col] { get { return this[row, Cols[col].Indice]; } set { this[row, Cols[col].Indice] = value; } }


        public string GetDataDisplay(int row, int col) { return Convert.ToString(this[row, col]); }

        /// <summary>Adds a row from tab-separated text, one value per column from column 0.</summary>
        public Row AddItem(string item)
        {
            int indice = Linhas.Add();
            string[] valores = (item ?? "").Split('\t');
            for (int c = 0; c < Math.Min(valores.Length, Visuais.Count); c++) base[c, indice].Value = valores[c];
            return new Row(this, indice + 1);
        }

        public void RemoveItem(int row) { Linhas.RemoveAt(row - 1); }

        public new void Clear() { imagens.Clear(); foreach (DataGridViewRow r in Linhas) foreach (DataGridViewCell c in r.Cells) c.Value = null; }

        public void SetCellImage(int row, int col, Image image) { imagens[new Point(col, row)] = image; InvalidateCell(col, row - 1); }
        public Image GetCellImage(int row, int col) { Image i; return imagens.TryGetValue(new Point(col, row), out i) ? i : null; }

        /// <summary>A table shows from column 1; column 0 is the fixed column. The grid follows the table's changes.</summary>
        public new object DataSource
        {
            get { return fonte; }
            set
            {
                if (vista != null) vista.ListChanged -= Mudou;
                fonte = value;
                DataTable tabela = value as DataTable ?? (value is DataView ? ((DataView)value).Table : null);
                vista = tabela == null ? null : value as DataView ?? tabela.DefaultView;
                Linhas.Clear();
                AjustaColunas(0);
                if (vista == null) return;
                vista.ListChanged += Mudou;
                MontaColunas();
                MontaLinhas();
            }
        }

        void MontaColunas()
        {
            DataTable tabela = vista.Table;
            AjustaColunas(0);
            AjustaColunas(tabela.Columns.Count + 1);
            for (int c = 0; c < tabela.Columns.Count; c++)
            {
                Visual(c + 1).Name = tabela.Columns[c].ColumnName;
                Visual(c + 1).HeaderText = tabela.Columns[c].ColumnName;
                Visual(c + 1).ValueType = tabela.Columns[c].DataType;
            }
            Visual(0).Width = 20;
        }

        void MontaLinhas()
        {
            Linhas.Clear();
            foreach (DataRowView r in vista) AdicionaLinha(r);
        }

        void AdicionaLinha(DataRowView r)
        {
            int i = Linhas.Add();
            for (int c = 0; c < vista.Table.Columns.Count; c++) base[c + 1, i].Value = r[c];
        }

        void Mudou(object sender, ListChangedEventArgs e)
        {
            switch (e.ListChangedType)
            {
                case ListChangedType.PropertyDescriptorAdded:
                case ListChangedType.PropertyDescriptorDeleted:
                case ListChangedType.PropertyDescriptorChanged:
                    MontaColunas();
                    MontaLinhas();
                    break;
                case ListChangedType.ItemAdded:
                    if (e.NewIndex == Linhas.Count && !Linhas.Cast<DataGridViewRow>().Any(r => r.Tag is int)) AdicionaLinha(vista[e.NewIndex]);
                    else MontaLinhas();
                    break;
                default:
                    MontaLinhas();
                    break;
            }
        }

        /// <summary>
        /// Adds the subtotal rows of column totalOn. Level -1 is one grand total row on top; a level of 0
        /// or more puts a row above each run of equal values of column groupOn, with caption ({0} = the
        /// value) in the tree column. Another call at the same level fills the same rows; Clear removes them.
        /// </summary>
        public void Subtotal(AggregateEnum aggType, int level = 0, int groupOn = -1, int totalOn = -1, string caption = "")
        {
            if (aggType == AggregateEnum.Clear)
            {
                foreach (DataGridViewRow r in Linhas.Cast<DataGridViewRow>().Where(r => r.Tag is int).ToList()) Linhas.Remove(r);
                return;
            }
            int nivel = level < 0 ? 0 : level + 1;
            var dados = Linhas.Cast<DataGridViewRow>().Where(r => r.Tag == null).ToList();
            var grupos = new List<List<DataGridViewRow>>();
            foreach (DataGridViewRow r in dados)
                if (level < 0 && grupos.Count > 0) grupos[0].Add(r);
                else if (grupos.Count > 0 && Equals(grupos[grupos.Count - 1][0].Cells[groupOn].Value, r.Cells[groupOn].Value)) grupos[grupos.Count - 1].Add(r);
                else grupos.Add(new List<DataGridViewRow> { r });
            foreach (List<DataGridViewRow> grupo in grupos)
            {
                int inicio = level < 0 ? 0 : grupo[0].Index;
                DataGridViewRow total = inicio > 0 && Equals(Linhas[inicio - 1].Tag, nivel) ? Linhas[inicio - 1]
                    : inicio < Linhas.Count && Equals(Linhas[inicio].Tag, nivel) ? Linhas[inicio] : null;
                if (total == null)
                {
                    Linhas.Insert(inicio, 1);
                    total = Linhas[inicio];
                    total.Tag = nivel;
                    object chave = level < 0 ? null : grupo[0].Cells[groupOn].Value;
                    if (level >= 0) total.Cells[groupOn].Value = chave;
                    total.Cells[Tree.Column].Value = string.Format(caption ?? "", chave);
                }
                total.Cells[totalOn].Value = grupo.Select(r => r.Cells[totalOn].Value).Where(v => v != null && !(v is DBNull)).Sum(v => Convert.ToDecimal(v));
            }
        }

        void Formata(object sender, DataGridViewCellFormattingEventArgs e)
        {
            object nivelTotal = e.RowIndex < 0 ? null : Linhas[e.RowIndex].Tag;
            if (nivelTotal is int)
            {
                CellStyle total = Styles[(int)nivelTotal == 0 ? CellStyleEnum.GrandTotal : CellStyleEnum.Subtotal0 + (int)nivelTotal - 1];
                if (!total.BackColor.IsEmpty) e.CellStyle.BackColor = total.BackColor;
                if (!total.ForeColor.IsEmpty) e.CellStyle.ForeColor = total.ForeColor;
                if (total.Font != null) e.CellStyle.Font = total.Font;
            }
            if (DrawMode != DrawModeEnum.OwnerDraw || OwnerDrawCell == null || e.RowIndex < 0) return;
            // Style starts null here instead of as the cell's own style, and only the Style the
            // handler sets is applied. Text and Handled are ignored, while in C1FlexGrid a handler
            // sets Text to change what the cell shows and Handled once it has drawn the cell
            // itself.
            var a = new OwnerDrawCellEventArgs(e.RowIndex + 1, e.ColumnIndex, null);
            OwnerDrawCell(this, a);
            if (a.Style == null) return;
            if (!a.Style.BackColor.IsEmpty) e.CellStyle.BackColor = a.Style.BackColor;
            if (!a.Style.ForeColor.IsEmpty) e.CellStyle.ForeColor = a.Style.ForeColor;
            if (a.Style.Font != null) e.CellStyle.Font = a.Style.Font;
        }

        /// <summary>The cells as text, row 0 with the captions, columns that show only; hidden rows too unless soVisiveis.</summary>
        internal List<string[]> Texto(bool fixas, bool soVisiveis = true)
        {
            var colunas = Visuais.Cast<DataGridViewColumn>().Where(c => c.Visible).ToList();
            var saida = new List<string[]>();
            if (fixas) saida.Add(colunas.Select(c => c.HeaderText).ToArray());
            foreach (DataGridViewRow r in Linhas)
                if (r.Visible || !soVisiveis) saida.Add(colunas.Select(c => Convert.ToString(r.Cells[c.Index].FormattedValue)).ToArray());
            return saida;
        }

        /// <summary>
        /// Prints the grid's visible cells with the header and footer, shown in a print preview: shrunk to the
        /// page's width with FitToPageWidth, else at the grid's size, the columns that don't fit on further pages.
        /// </summary>
        public bool PrintGrid(string docName, PrintGridFlags flags, string header, string footer)
        {
            // Only FitToPageWidth is read. FitToPage and the ShowPreviewDialog, ShowPrintDialog
            // and ShowPageSetupDialog flags are ignored, and the preview always opens. C1FlexGrid
            // prints without a dialog unless one of the Show flags asks for one.
            List<string[]> texto = Texto(true);
            var colunas = Visuais.Cast<DataGridViewColumn>().Where(c => c.Visible).ToList();
            var doc = new PrintDocument { DocumentName = docName };
            bool ajusta = (flags & PrintGridFlags.FitToPageWidth) != 0;
            int proxima = 1, pagina = 0, grupo = 0;
            float[] larguras = null;
            List<int> grupos = null;
            doc.BeginPrint += (s, e) => { proxima = 1; pagina = 0; grupo = 0; larguras = null; };
            doc.PrintPage += (s, e) =>
            {
                // Drawn in points: on Mono's printer, text placed in hundredths of an inch lands as if they were points.
                e.Graphics.PageUnit = GraphicsUnit.Point;
                var margem = new RectangleF(e.MarginBounds.X * .72f, e.MarginBounds.Y * .72f, e.MarginBounds.Width * .72f, e.MarginBounds.Height * .72f);
                Font fonteCab = PrintParameters.HeaderFont ?? Font, fonteRod = PrintParameters.FooterFont ?? Font;
                float y = margem.Top, x0 = margem.Left;
                // Each column as wide as its widest text as this printer measures it (once a print), and a gap;
                // fitted, the rows shrink as a whole to the page's width (a font made smaller sets each letter on
                // whole points), so every value prints whole; else the columns go in groups that fit a page.
                if (larguras == null)
                {
                    larguras = colunas.Select((c, i) => texto.Max(l => e.Graphics.MeasureString(l[i], Font).Width) + Font.GetHeight(e.Graphics) / 2).ToArray();
                    grupos = new List<int> { 0 };
                    float ocupada = 0;
                    for (int c = 0; c < larguras.Length; c++)
                    {
                        if (c > 0 && !ajusta && ocupada + larguras[c] > margem.Width) { grupos.Add(c); ocupada = 0; }
                        ocupada += larguras[c];
                    }
                    grupos.Add(larguras.Length);
                }
                float escala = ajusta ? Math.Min(1f, margem.Width / Math.Max(1, larguras.Sum())) : 1f;
                foreach (string linha in (header ?? "").Split('\n')) { e.Graphics.DrawString(linha.Replace("\t", "   "), fonteCab, Brushes.Black, x0, y); y += fonteCab.GetHeight(e.Graphics); }
                y += 4;
                float alturaLinha = Font.GetHeight(e.Graphics) + 2;
                float limite = margem.Bottom - fonteRod.GetHeight(e.Graphics);
                // Scaled, not moved: Mono's preview moves text by a translation taken in other units.
                e.Graphics.ScaleTransform(escala, escala);
                float fim = limite / escala;
                y /= escala;
                Action<string[]> desenha = celulas =>
                {
                    float x = x0 / escala;
                    for (int c = grupos[grupo]; c < grupos[grupo + 1]; c++)
                    {
                        // Drawn at a point: in the preview, Mono clips text given a box away.
                        e.Graphics.DrawString(celulas[c], Font, Brushes.Black, x, y);
                        x += larguras[c];
                    }
                    y += alturaLinha;
                };
                int porPagina = 1;
                for (float yy = y + 2 * alturaLinha; yy + alturaLinha < fim; yy += alturaLinha) porPagina++;
                int paginas = Math.Max(1, (texto.Count - 2 + porPagina) / porPagina) * (grupos.Count - 1);
                pagina++;
                desenha(texto[0]);
                int primeira = proxima;
                while (proxima < texto.Count && y + alturaLinha < fim) desenha(texto[proxima++]);
                // The same rows again with the next columns, on the next page.
                if (++grupo < grupos.Count - 1) proxima = primeira; else grupo = 0;
                // Mono's printer keeps one Graphics for every page.
                e.Graphics.ResetTransform();
                foreach (string linha in (footer ?? "").Split('\n').Reverse())
                    e.Graphics.DrawString(string.Format(linha, pagina, paginas).Replace("\t", "   "), fonteRod, Brushes.Black, x0, limite);
                e.HasMorePages = grupo > 0 || proxima < texto.Count;
            };
            PrintParameters.PrintDocument = doc;
            using (var previa = new PrintPreviewDialog { Document = doc, Text = docName })
            {
                // Mono's preview only writes "do print here" for its print button (tag 0): it prints here.
                ToolBar barra = previa.Controls.OfType<ToolBar>().First();
                barra.ButtonClick += (s, e) => { if (Equals(e.Button.Tag, 0)) { doc.PrintController = new StandardPrintController(); doc.Print(); } };
                previa.ShowDialog();
            }
            return true;
        }

        public bool PrintGrid(string docName, PrintGridFlags flags) { return PrintGrid(docName, flags, "", ""); }

        /// <summary>Writes the grid's rows, the collapsed ones too unless VisibleOnly, to an Excel (.xls) workbook.</summary>
        public void SaveExcel(string fileName, FileFlags flags)
        {
            Excel.Grava(fileName, Texto((flags & FileFlags.IncludeFixedCells) != 0, (flags & FileFlags.VisibleOnly) != 0), Name);
        }

        public void SaveExcel(string fileName) { SaveExcel(fileName, FileFlags.None); }
    }
}

namespace DataTree
{
    /// <summary>A C1FlexGrid whose rows may be grouped into tree levels with subtotal rows.</summary>
    public class C1FlexDataTree : C1.Win.C1FlexGrid.C1FlexGrid
    {
    }
}
