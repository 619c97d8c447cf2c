// Stand-in for ComponentOne's C1TrueDBGrid and C1TrueDBDropdown, over a WinForms DataGridView:
// binding (also to "Table.Relation" members), columns found by name without regard to case, captions,
// display columns (width, visibility, lock, alignment, colours), value items translated for display,
// dropdowns that fill a column's cells, the cell indexer on the bound rows and the edit events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace C1.Win.C1TrueDBGrid
{
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7 }
    public enum AlignHorzEnum { General = 0, Near = 1, Center = 2, Far = 3, Justify = 4 }
    public enum PresentationEnum { Normal = 0, RadioButton = 1, SortedRadioButton = 2, CheckBox = 3, ComboBox = 4, SortedComboBox = 5 }
    public enum MarqueeEnum { DottedCellBorder = 0, SolidCellBorder = 1, HighlightCell = 2, HighlightRow = 3, HighlightRowRaiseCell = 4, NoMarquee = 5, FloatingEditor = 6, DottedRowBorder = 7 }
    public enum TabActionEnum { ControlNavigation = 0, ColumnNavigation = 1, GridNavigation = 2 }
    public enum CellTipEnum { NoCellTips = 0, Anchored = 1, Floating = 2 }
    public enum RowSizingEnum { None = 0, AllRows = 1, IndividualRows = 2 }
    public enum LineStyleEnum { None = 0, Single = 1, Double = 2, Raised = 3, Inset = 4 }

    public class Style
    {
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public AlignHorzEnum HorizontalAlignment { get; set; }
        public bool WrapText { get; set; }
    }

    public class GridLines
    {
        public Color Color { get; set; }
        public LineStyleEnum Style { get; set; }
    }

    public class ValueItem
    {
        public ValueItem() { }
        public ValueItem(string value, object displayValue) { Value = value; DisplayValue = displayValue; }
        public object Value { get; set; }
        public object DisplayValue { get; set; }
    }

    public class ValueItemCollection : Collection<ValueItem> { }

    public class ValueItems
    {
        public ValueItems() { Values = new ValueItemCollection(); }
        public PresentationEnum Presentation { get; set; }
        public ValueItemCollection Values { get; private set; }
        public bool Translate { get; set; }
        public bool CycleOnClick { get; set; }
        public bool Validate { get; set; }

        /// <summary>The item whose value (or, from the display side, whose text) matches, compared as text.</summary>
        internal ValueItem Procura(object valor, bool peloTexto)
        {
            string texto = Convert.ToString(valor);
            return Values.FirstOrDefault(v => Convert.ToString(peloTexto ? v.DisplayValue : v.Value) == texto);
        }
    }

    public class PreviewInfo
    {
        public Point Location { get; set; }
        public Size Size { get; set; }
        public double ZoomFactor { get; set; } = 1;
    }

    public class PrintInfo
    {
        public PageSettings PageSettings { get; set; }
        public string PageHeader { get; set; }
        public string PageFooter { get; set; }
    }

    public class ColEventArgs : EventArgs
    {
        public ColEventArgs(int colIndex, C1DataColumn column) { ColIndex = colIndex; Column = column; }
        public int ColIndex { get; private set; }
        public C1DataColumn Column { get; private set; }
    }

    public class BeforeColEditEventArgs : ColEventArgs
    {
        public BeforeColEditEventArgs(int colIndex, C1DataColumn column) : base(colIndex, column) { }
        public bool Cancel { get; set; }
    }

    public class BeforeColUpdateEventArgs : ColEventArgs
    {
        public BeforeColUpdateEventArgs(int colIndex, C1DataColumn column, object oldValue) : base(colIndex, column) { OldValue = oldValue; }
        public object OldValue { get; private set; }
        public bool Cancel { get; set; }
    }

    public class FetchCellStyleEventArgs : EventArgs
    {
        public FetchCellStyleEventArgs(int row, int col, Style cellStyle) { Row = row; Col = col; CellStyle = cellStyle; }
        public int Row { get; private set; }
        public int Col { get; private set; }
        public Style CellStyle { get; private set; }
    }

    public delegate void ColEventHandler(object sender, ColEventArgs e);
    public delegate void BeforeColEditEventHandler(object sender, BeforeColEditEventArgs e);
    public delegate void BeforeColUpdateEventHandler(object sender, BeforeColUpdateEventArgs e);
    public delegate void FetchCellStyleEventHandler(object sender, FetchCellStyleEventArgs e);

    /// <summary>One column of the bound data, with the settings the grid applies to its cells.</summary>
    public class C1DataColumn
    {
        internal readonly GradeBase Grade;
        internal readonly C1DisplayColumn Exibicao;
        string titulo;
        C1TrueDBDropdown lista;

        internal C1DataColumn(GradeBase grade, string campo)
        {
            Grade = grade;
            DataField = campo;
            titulo = campo;
            ValueItems = new ValueItems();
            Exibicao = new C1DisplayColumn(this);
        }

        public string DataField { get; set; }
        public string Caption { get { return titulo; } set { titulo = value; Grade.Aplica(this); } }
        public ValueItems ValueItems { get; private set; }
        public object DefaultValue { get; set; }
        public int MaxLength { get; set; }
        public string NumberFormat { get; set; }
        public C1TrueDBDropdown DropDown { get { return lista; } set { lista = value; Grade.Aplica(this); } }

        /// <summary>The cell of this column in the current row, as text; while it is being edited, the text typed.</summary>
        public string Text
        {
            get { Control editor = Grade.Editor(this); return editor != null ? editor.Text : Convert.ToString(Grade[Grade.Row, DataField]); }
            set { Control editor = Grade.Editor(this); if (editor != null) editor.Text = value; else Grade[Grade.Row, DataField] = value; }
        }

        public object Value { get { return Grade[Grade.Row, DataField]; } set { Grade[Grade.Row, DataField] = value; } }

        public object CellValue(int row) { return Grade[row, DataField]; }
        /// <summary>The cell's text as the grid shows it: a translated value shows its dropdown's or value item's text.</summary>
        public string CellText(int row) { object valor = Grade[row, DataField]; return Grade.Traduz(this, valor) ?? Convert.ToString(valor); }
    }

    /// <summary>How a column shows: width, visibility, lock, alignment and colours.</summary>
    public class C1DisplayColumn
    {
        readonly C1DataColumn dados;
        int largura = -1;
        bool visivel = true, travada;

        internal C1DisplayColumn(C1DataColumn dados)
        {
            this.dados = dados;
            Style = new Style();
            HeadingStyle = new Style();
        }

        public C1DataColumn DataColumn { get { return dados; } }
        public string Name { get { return dados.Caption; } }
        public int Width { get { return largura < 0 ? 100 : largura; } set { largura = value; dados.Grade.Aplica(dados); } }
        internal bool TemLargura { get { return largura >= 0; } }
        public bool Visible { get { return visivel; } set { visivel = value; dados.Grade.Aplica(dados); } }
        public bool Locked { get { return travada; } set { travada = value; dados.Grade.Aplica(dados); } }
        public Style Style { get; set; }
        public Style HeadingStyle { get; set; }
        public bool ButtonAlways { get; set; }
        public bool AutoComplete { get; set; }
        public bool Button { get; set; }
        public bool ButtonText { get; set; }
        public bool AllowFocus { get; set; } = true;
    }

    public class C1DataColumnCollection : IEnumerable<C1DataColumn>
    {
        readonly GradeBase grade;
        internal C1DataColumnCollection(GradeBase grade) { this.grade = grade; }
        public int Count { get { return grade.Colunas.Count; } }
        public C1DataColumn this[int index] { get { return grade.Colunas[index]; } }
        public C1DataColumn this[string name] { get { return grade.Coluna(name); } }
        public IEnumerator<C1DataColumn> GetEnumerator() { return grade.Colunas.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class C1DisplayColumnCollection : IEnumerable<C1DisplayColumn>
    {
        readonly GradeBase grade;
        internal C1DisplayColumnCollection(GradeBase grade) { this.grade = grade; }
        public int Count { get { return grade.Colunas.Count; } }
        public C1DisplayColumn this[int index] { get { return grade.Colunas[index].Exibicao; } }
        public C1DisplayColumn this[string name] { get { return grade.Coluna(name).Exibicao; } }
        public IEnumerator<C1DisplayColumn> GetEnumerator() { return grade.Colunas.Select(c => c.Exibicao).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class Split
    {
        internal Split(GradeBase grade) { DisplayColumns = new C1DisplayColumnCollection(grade); }
        public C1DisplayColumnCollection DisplayColumns { get; private set; }
    }

    public class SplitCollection
    {
        readonly Split unica;
        internal SplitCollection(GradeBase grade) { unica = new Split(grade); }
        public int Count { get { return 1; } }
        public Split this[int index] { get { return unica; } }
    }

    /// <summary>The DataGridView both the grid and the dropdown are built on.</summary>
    public abstract class GradeBase : DataGridView, ISupportInitialize
    {
        internal readonly List<C1DataColumn> Colunas = new List<C1DataColumn>();
        object fonte;
        string membro = "";

        protected GradeBase()
        {
            Columns = new C1DataColumnCollection(this);
            Splits = new SplitCollection(this);
            Images = new List<Image>();
            ColumnAdded += (s, e) => { C1DataColumn c = Procura(e.Column.DataPropertyName); if (c != null) BeginInvokeAplica(c); };
            CellFormatting += Formata;
            DataError += (s, e) => { e.ThrowException = false; };
        }

        public new C1DataColumnCollection Columns { get; private set; }
        public SplitCollection Splits { get; private set; }
        public List<Image> Images { get; private set; }
        public string PropBag { get; set; }
        public bool ExtendRightColumn { get; set; }
        public bool AlternatingRows { get; set; }
        public bool FetchRowStyles { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        internal DataGridViewColumnCollection ColunasDaGrade { get { return base.Columns; } }

        public new object DataSource { get { return fonte; } set { SetDataBinding(value, membro); } }
        public new string DataMember { get { return membro; } set { SetDataBinding(fonte, value); } }

        Action esperaPai;

        public void SetDataBinding(object dataSource, string dataMember)
        {
            if (esperaPai != null) { esperaPai(); esperaPai = null; }
            fonte = dataSource;
            membro = dataMember ?? "";
            if (fonte is DataSet && membro.Length == 0 && ((DataSet)fonte).Tables.Count > 0) membro = ((DataSet)fonte).Tables[0].TableName;
            base.DataSource = null;
            base.DataMember = "";
            if (fonte != null && Gerente() == null)
            {
                // Mono cannot bind a relation's rows while its parent list is empty, and its grid, once it
                // has tried, binds no more: the grid binds once the parent has a row.
                object f = fonte; string m = membro;
                esperaPai = Relacao.QuandoHouverPai(BindingContext, f, m, () => SetDataBinding(f, m));
            }
            else
            {
                // The source first, then its member: Mono drops a member given before the source.
                base.DataSource = fonte;
                base.DataMember = membro;
                Relacao.SegueOPai(BindingContext, fonte, membro, this as C1TrueDBGrid);
            }
            Sincroniza();
        }

        public void SetDataBinding(object dataSource, string dataMember, bool holdFields) { SetDataBinding(dataSource, dataMember); }

        /// <summary>The data columns follow the bound list's properties; settings stay with their names.</summary>
        void Sincroniza()
        {
            var antigas = Colunas.ToDictionary(c => c.DataField.ToLowerInvariant());
            Colunas.Clear();
            if (fonte == null) return;
            PropertyDescriptorCollection propriedades;
            try { propriedades = new BindingContext()[fonte, membro].GetItemProperties(); }
            catch (IndexOutOfRangeException) { propriedades = Relacionada(); }
            foreach (PropertyDescriptor p in propriedades)
            {
                if (typeof(IList).IsAssignableFrom(p.PropertyType)) continue;
                C1DataColumn c;
                Colunas.Add(antigas.TryGetValue(p.Name.ToLowerInvariant(), out c) ? c : new C1DataColumn(this, p.Name));
            }
            foreach (C1DataColumn c in Colunas) Aplica(c);
        }

        /// <summary>The columns of a relation's child table, when the relation cannot be bound yet.</summary>
        PropertyDescriptorCollection Relacionada()
        {
            var ds = fonte as DataSet;
            string[] partes = membro.Split('.');
            DataTable t = ds == null ? null : ds.Tables[partes[0]];
            for (int i = 1; t != null && i < partes.Length; i++) t = t.ChildRelations[partes[i]] == null ? null : t.ChildRelations[partes[i]].ChildTable;
            return t == null ? new PropertyDescriptorCollection(null) : ((ITypedList)t.DefaultView).GetItemProperties(null);
        }

        internal C1DataColumn Procura(string nome)
        {
            return Colunas.FirstOrDefault(c => string.Equals(c.DataField, nome, StringComparison.OrdinalIgnoreCase));
        }

        internal C1DataColumn Coluna(string nome)
        {
            C1DataColumn c = Procura(nome) ?? Colunas.FirstOrDefault(x => string.Equals(x.Caption, nome, StringComparison.OrdinalIgnoreCase));
            if (c == null) throw new ArgumentException("Coluna não encontrada: " + nome);
            return c;
        }

        /// <summary>The editor of the column's current cell while the user edits it.</summary>
        internal Control Editor(C1DataColumn c)
        {
            return IsCurrentCellInEditMode && CurrentCell != null && DaCelula(CurrentCell.ColumnIndex) == c ? EditingControl : null;
        }

        DataGridViewColumn Visual(C1DataColumn c)
        {
            return base.Columns.Cast<DataGridViewColumn>().FirstOrDefault(v => string.Equals(v.DataPropertyName, c.DataField, StringComparison.OrdinalIgnoreCase));
        }

        void BeginInvokeAplica(C1DataColumn c) { Aplica(c); }

        /// <summary>Applies a column's settings to its cells' column, where the grid shows it.</summary>
        internal void Aplica(C1DataColumn c)
        {
            DataGridViewColumn v = Visual(c);
            if (v == null) return;
            if (v.GetType() == typeof(DataGridViewTextBoxColumn) && !(v.CellTemplate is Celula)) v.CellTemplate = new Celula();
            v.HeaderText = c.Caption;
            v.Visible = c.Exibicao.Visible;
            v.ReadOnly = c.Exibicao.Locked;
            if (c.Exibicao.TemLargura) v.Width = Math.Max(2, c.Exibicao.Width);
        }

        static DataGridViewContentAlignment Alinhamento(AlignHorzEnum a)
        {
            return a == AlignHorzEnum.Far ? DataGridViewContentAlignment.MiddleRight : a == AlignHorzEnum.Center ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleLeft;
        }

        C1DataColumn DaCelula(int coluna)
        {
            return coluna < 0 || coluna >= base.Columns.Count ? null : Procura(base.Columns[coluna].DataPropertyName);
        }

        void Formata(object sender, DataGridViewCellFormattingEventArgs e)
        {
            C1DataColumn c = DaCelula(e.ColumnIndex);
            if (c == null) return;
            Style estilo = c.Exibicao.Style;
            if (estilo.HorizontalAlignment != AlignHorzEnum.General) e.CellStyle.Alignment = Alinhamento(estilo.HorizontalAlignment);
            if (!estilo.ForeColor.IsEmpty) e.CellStyle.ForeColor = estilo.ForeColor;
            if (!estilo.BackColor.IsEmpty) e.CellStyle.BackColor = estilo.BackColor;
            if (estilo.Font != null) e.CellStyle.Font = estilo.Font;
            if (c.Exibicao.HeadingStyle.HorizontalAlignment != AlignHorzEnum.General)
                base.Columns[e.ColumnIndex].HeaderCell.Style.Alignment = Alinhamento(c.Exibicao.HeadingStyle.HorizontalAlignment);
            string texto = Traduz(c, e.Value);
            if (texto != null) { e.Value = texto; e.FormattingApplied = true; }
            Estiliza(e, c);
        }

        /// <summary>The text a column shows for a value: its dropdown's or value item's text; null when it shows the value itself.</summary>
        internal string Traduz(C1DataColumn c, object valor)
        {
            if (c.DropDown != null && c.DropDown.ValueTranslate)
            {
                int linha = LinhaDaLista(c.DropDown, valor, false);
                return linha < 0 ? null : Convert.ToString(c.DropDown[linha, c.DropDown.DisplayMember]);
            }
            ValueItem item = c.ValueItems.Translate ? c.ValueItems.Procura(valor, false) : null;
            return item == null ? null : Convert.ToString(item.DisplayValue);
        }

        protected virtual void Estiliza(DataGridViewCellFormattingEventArgs e, C1DataColumn c) { }

        /// <summary>
        /// The value for the text typed into a column that shows other text: a dropdown's shown column
        /// (its row's value) or a value item's shown text. Null when the text already is a value.
        /// Mono parses the edited text without CellParsing, so the grid's cells (Celula) ask for it.
        /// </summary>
        internal string Valor(int coluna, object texto)
        {
            C1DataColumn c = DaCelula(coluna);
            if (c == null) return null;
            if (c.DropDown != null)
            {
                if (LinhaDaLista(c.DropDown, texto, false) >= 0) return null;
                int i = LinhaDaLista(c.DropDown, texto, true);
                return i < 0 ? null : Convert.ToString(c.DropDown[i, c.DropDown.ValueMember]);
            }
            if (!c.ValueItems.Translate || c.ValueItems.Procura(texto, false) != null) return null;
            ValueItem item = c.ValueItems.Procura(texto, true);
            return item == null ? null : Convert.ToString(item.Value);
        }

        /// <summary>The row of a dropdown's list whose value, or shown text, is the one given.</summary>
        static int LinhaDaLista(C1TrueDBDropdown lista, object valor, bool peloTexto)
        {
            IList linhas = lista.Lista();
            PropertyDescriptor p = linhas.Count == 0 ? null : Propriedades(linhas).Find(peloTexto ? lista.DisplayMember : lista.ValueMember, true);
            for (int i = 0; p != null && i < linhas.Count; i++)
                if (Convert.ToString(p.GetValue(linhas[i])) == Convert.ToString(valor)) return i;
            return -1;
        }

        /// <summary>A dropdown follows the value of its column's current cell, as when the user picks it there.</summary>
        protected void Posiciona(int linha, int coluna)
        {
            C1DataColumn c = DaCelula(coluna);
            if (c == null || c.DropDown == null || linha < 0) return;
            int i = LinhaDaLista(c.DropDown, Rows[linha].Cells[coluna].Value, false);
            if (i >= 0) c.DropDown.Row = i;
        }

        internal CurrencyManager Gerente()
        {
            if (fonte == null) return null;
            BindingContext contexto = BindingContext ?? (BindingContext = new BindingContext());
            try { return contexto[fonte, membro] as CurrencyManager; }
            catch (IndexOutOfRangeException) { return null; }
        }

        /// <summary>The bound rows as the grid shows them.</summary>
        internal IList Lista()
        {
            CurrencyManager m = Gerente();
            return m == null ? new object[0] : m.List;
        }

        /// <summary>The current row of the bound data.</summary>
        public int Row
        {
            get { CurrencyManager m = Gerente(); return m == null ? -1 : m.Position; }
            set { CurrencyManager m = Gerente(); if (m != null && value >= 0 && value < m.Count) m.Position = value; }
        }

        /// <summary>The cell of the bound row and column; writing it changes the bound row.</summary>
        public object this[int row, int col]
        {
            get { return this[row, Colunas[col].DataField]; }
            set { this[row, Colunas[col].DataField] = value; }
        }

        public object this[int row, string col]
        {
            get
            {
                IList lista = Lista();
                if (row < 0 || row >= lista.Count) return null;
                PropertyDescriptor p = Propriedades(lista).Find(col, true);
                return p == null ? null : p.GetValue(lista[row]);
            }
            set
            {
                IList lista = Lista();
                if (row < 0 || row >= lista.Count) return;
                PropertyDescriptor p = Propriedades(lista).Find(col, true);
                if (p == null) return;
                object valor = value == null ? DBNull.Value : value;
                if (valor is string && ((string)valor).Length == 0) valor = DBNull.Value;
                p.SetValue(lista[row], valor == DBNull.Value ? valor : Convert.ChangeType(valor, Nullable.GetUnderlyingType(p.PropertyType) ?? (p.PropertyType == typeof(object) ? valor.GetType() : p.PropertyType)));
                Invalidate();
            }
        }

        static PropertyDescriptorCollection Propriedades(IList lista)
        {
            var tipada = lista as ITypedList;
            return tipada != null ? tipada.GetItemProperties(null) : TypeDescriptor.GetProperties(lista[0]);
        }

    }

    /// <summary>
    /// Mono cannot bind a relation's rows ("Table.Relation") while its parent list is empty, or while the
    /// parent's current row is not yet in its table: the action runs once the parent's current row is.
    /// Returns what stops the waiting.
    /// </summary>
    internal static class Relacao
    {
        public static Action QuandoHouverPai(BindingContext contexto, object fonte, string membro, Action acao)
        {
            int ponto = membro.LastIndexOf('.');
            var pai = contexto == null || ponto < 0 ? null : contexto[fonte, membro.Substring(0, ponto)] as CurrencyManager;
            if (pai == null) return null;
            ListChangedEventHandler ouve = null;
            ouve = (s, e) =>
            {
                var atual = pai.Position < 0 ? null : pai.Current as DataRowView;
                if (atual == null || atual.Row.RowState == DataRowState.Detached) return;
                pai.ListChanged -= ouve;
                acao();
            };
            pai.ListChanged += ouve;
            return () => pai.ListChanged -= ouve;
        }

        /// <summary>
        /// A relation's rows follow the parent's current row, once per relation: also when that row's key
        /// changes, as in .NET (a new parent row given its key after the rows were bound), and not while the
        /// parent has no current row (cleared for a refresh): Mono's related manager then throws, and the
        /// parent's manager stops before its grids hear of the change. A cell being typed in the rows' grid
        /// goes into its row first: Mono's grid, still editing, fails as its rows go.
        /// </summary>
        public static void SegueOPai(BindingContext contexto, object fonte, string membro, C1TrueDBGrid grade = null)
        {
            int ponto = membro.LastIndexOf('.');
            if (contexto == null || ponto < 0) return;
            var pai = contexto[fonte, membro.Substring(0, ponto)] as CurrencyManager;
            BindingManagerBase filhas = contexto[fonte, membro];
            MethodInfo segue = filhas.GetType().GetMethod("parent_PositionChanged", BindingFlags.NonPublic | BindingFlags.Instance);
            List<C1TrueDBGrid> grades;
            if (pai == null || segue == null) return;
            if (!seguidas.TryGetValue(filhas, out grades))
            {
                seguidas.Add(filhas, grades = new List<C1TrueDBGrid>());
                var original = (EventHandler)Delegate.CreateDelegate(typeof(EventHandler), filhas, segue);
                EventHandler confirmaESegue = (s, e) =>
                {
                    foreach (C1TrueDBGrid g in grades.Where(g => g.IsCurrentCellInEditMode && g.Gerente() == filhas)) g.UpdateData();
                    original(s, e);
                };
                pai.PositionChanged -= original;
                pai.PositionChanged += (s, e) => { if (pai.Position >= 0) confirmaESegue(s, e); };
                pai.ListChanged += (s, e) => { if (e.ListChangedType == ListChangedType.ItemChanged && e.NewIndex == pai.Position) confirmaESegue(s, EventArgs.Empty); };
            }
            if (grade != null && !grades.Contains(grade)) grades.Add(grade);
        }

        static readonly System.Runtime.CompilerServices.ConditionalWeakTable<BindingManagerBase, List<C1TrueDBGrid>> seguidas = new System.Runtime.CompilerServices.ConditionalWeakTable<BindingManagerBase, List<C1TrueDBGrid>>();
    }

    /// <summary>A grid cell whose typed text is first turned into the value that text shows (GradeBase.Valor).</summary>
    class Celula : DataGridViewTextBoxCell
    {
        public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, TypeConverter formattedValueTypeConverter, TypeConverter valueTypeConverter)
        {
            var grade = DataGridView as GradeBase;
            string valor = grade == null ? null : grade.Valor(ColumnIndex, formattedValue);
            return base.ParseFormattedValue(valor ?? formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
        }
    }

    public class C1TrueDBGrid : GradeBase
    {
        public C1TrueDBGrid()
        {
            PreviewInfo = new PreviewInfo();
            PrintInfo = new PrintInfo();
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = true;
            // Without AllowUpdate only a new row takes typing.
            CellBeginEdit += (s, e) =>
            {
                var linha = e.RowIndex < Lista().Count ? Lista()[e.RowIndex] as DataRowView : null;
                if (!alteraLinhas && (linha == null || !linha.IsNew)) { e.Cancel = true; return; }
                var a = new BeforeColEditEventArgs(IndiceDe(e.ColumnIndex), Coluna(e.ColumnIndex));
                if (BeforeColEdit != null) BeforeColEdit(this, a);
                e.Cancel = a.Cancel;
            };
            // A changed cell is offered to BeforeColUpdate (Mono never marks the cell dirty; it hands the
            // parsed value); a cancelled change gives the editor its old value back.
            CellValidating += (s, e) =>
            {
                DataGridViewCell celula = Rows[e.RowIndex].Cells[e.ColumnIndex];
                if (BeforeColUpdate == null || Convert.ToString(e.FormattedValue) == Convert.ToString(celula.Value)) return;
                var a = new BeforeColUpdateEventArgs(IndiceDe(e.ColumnIndex), Coluna(e.ColumnIndex), celula.Value);
                BeforeColUpdate(this, a);
                e.Cancel = a.Cancel;
                if (a.Cancel && EditingControl != null) EditingControl.Text = Convert.ToString(celula.FormattedValue);
            };
            CellEndEdit += (s, e) =>
            {
                Posiciona(e.RowIndex, e.ColumnIndex);
                var a = new ColEventArgs(IndiceDe(e.ColumnIndex), Coluna(e.ColumnIndex));
                if (AfterColUpdate != null) AfterColUpdate(this, a);
                if (AfterColEdit != null) AfterColEdit(this, a);
            };
            CellClick += (s, e) =>
            {
                C1DataColumn c = Coluna(e.ColumnIndex);
                if (e.RowIndex >= 0 && c != null && c.Exibicao.Button && ButtonClick != null) ButtonClick(this, new ColEventArgs(IndiceDe(e.ColumnIndex), c));
            };
        }

        // OnAddNew: a row the bound list added (a navigator's "+" or the new-row line) is handed to the
        // screen once the grid has taken it in; raised from inside the list's or the grid's own events,
        // Mono's DataGridView fails. The rows' manager is heard, not its list: a grid bound through a
        // relation gets another list each time the parent row moves.
        CurrencyManager ouvido;
        protected override void OnBindingContextChanged(EventArgs e) { base.OnBindingContextChanged(e); Ouve(); }
        protected override void OnDataSourceChanged(EventArgs e) { base.OnDataSourceChanged(e); Ouve(); }
        // Heard after the grid itself, which takes up its list's events when it binds.
        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e) { base.OnDataBindingComplete(e); Ouve(); }

        void Ouve()
        {
            CurrencyManager m = BindingContext == null ? null : Gerente();
            if (ouvido != null) ouvido.ListChanged -= Adicionou;
            ouvido = m;
            if (ouvido != null) ouvido.ListChanged += Adicionou;
        }

        void Adicionou(object sender, ListChangedEventArgs e)
        {
            if (!IsHandleCreated) return;
            // Mono's DataView announces a committed new row as added once more, and its grid then shows a
            // row more than the list, at its end: that row goes, through the grid's own removal.
            if (e.ListChangedType == ListChangedType.ItemAdded && Rows.Count > ouvido.Count) RemoveUltima.Invoke(Rows, new object[] { Rows.Count - 1 });
            if (e.ListChangedType != ListChangedType.ItemAdded || OnAddNew == null) return;
            var novo = e.NewIndex >= 0 && e.NewIndex < ouvido.Count ? ouvido.List[e.NewIndex] as DataRowView : null;
            if (novo == null || !novo.IsNew) return;
            BeginInvoke((Action)(() =>
            {
                CurrencyManager m = Gerente();
                var atual = m == null || m.Position < 0 ? null : m.Current as DataRowView;
                if (atual != null && atual.Row == novo.Row && atual.IsNew) OnAddNew(this, EventArgs.Empty);
            }));
        }

        static readonly MethodInfo RemoveUltima = typeof(DataGridViewRowCollection).GetMethod("RemoveAtInternal", BindingFlags.NonPublic | BindingFlags.Instance);

        // The new-row line. Mono's DataGridView mishandles its own when bound (the list's rows land after
        // it, and each cell left in it adds another row), so the grid draws the line below its rows and a
        // click there, or Down on the last row, adds the row through the bound list as a navigator's "+" does.
        bool adicionaLinhas, alteraLinhas = true;

        Rectangle LinhaNova()
        {
            if (!adicionaLinhas || ReadOnly || ColumnCount == 0 || Gerente() == null) return Rectangle.Empty;
            int topo = ColumnHeadersVisible ? ColumnHeadersHeight : 0;
            if (Rows.Count > 0)
            {
                Rectangle ultima = GetRowDisplayRectangle(Rows.Count - 1, false);
                if (ultima.Height == 0) return Rectangle.Empty;
                topo = ultima.Bottom;
            }
            return topo + RowTemplate.Height > ClientSize.Height ? Rectangle.Empty : new Rectangle(0, topo, ClientSize.Width, RowTemplate.Height);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle linha = LinhaNova();
            if (linha.IsEmpty) return;
            using (var grade = new Pen(GridColor))
            using (var fundo = new SolidBrush(DefaultCellStyle.BackColor))
            {
                if (RowHeadersVisible)
                {
                    var cabeca = new Rectangle(0, linha.Y, RowHeadersWidth - 1, linha.Height - 1);
                    e.Graphics.FillRectangle(SystemBrushes.Control, cabeca);
                    e.Graphics.DrawRectangle(grade, cabeca);
                    TextRenderer.DrawText(e.Graphics, "*", Font, cabeca, ForeColor);
                }
                foreach (DataGridViewColumn c in ColunasDaGrade)
                {
                    Rectangle r = c.Visible ? GetColumnDisplayRectangle(c.Index, true) : Rectangle.Empty;
                    if (r.Width == 0) continue;
                    var celula = new Rectangle(r.X, linha.Y, r.Width - 1, linha.Height - 1);
                    e.Graphics.FillRectangle(fundo, celula);
                    e.Graphics.DrawRectangle(grade, celula);
                }
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            // A click takes the focus, as ComponentOne's grid does: Mono's, once a cell was typed and the grid left, leaves it
            // where it was, and the keys typed go there.
            if (e.Button == MouseButtons.Left && !ContainsFocus) Focus();
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left || !LinhaNova().Contains(e.Location)) return;
            foreach (DataGridViewColumn c in ColunasDaGrade)
            {
                Rectangle r = c.Visible ? GetColumnDisplayRectangle(c.Index, true) : Rectangle.Empty;
                if (e.X >= r.Left && e.X < r.Right) { AdicionaLinha(c.Index); return; }
            }
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (e.KeyData == Keys.Down && DaUltimaLinha()) { e.Handled = true; return; }
            base.OnKeyDown(e);
        }

        protected override bool ProcessKeyPreview(ref Message m)
        {
            Keys tecla = (Keys)(int)m.WParam;
            if (m.Msg == 0x100 && tecla == Keys.Down && ModifierKeys == Keys.None && IsCurrentCellInEditMode && DaUltimaLinha()) return true;
            // A key typed in a cell that is not one of the grid's own reaches the screen first (its KeyPreview), as
            // under Windows; Mono's grid hands the keys its cell's editor wants to the editor alone.
            var editor = EditingControl as IDataGridViewEditingControl;
            if (m.Msg == 0x100 && editor != null && Parent != null && !TeclasDaGrade.Contains(tecla) && editor.EditingControlWantsInputKey(tecla | ModifierKeys, false))
                return (bool)PreviaDoPai.Invoke(Parent, new object[] { m });
            return base.ProcessKeyPreview(ref m);
        }

        static readonly Keys[] TeclasDaGrade = { Keys.Delete, Keys.Down, Keys.End, Keys.Enter, Keys.Escape, Keys.F2, Keys.Home, Keys.Left, Keys.PageDown, Keys.PageUp, Keys.Right, Keys.Space, Keys.Tab, Keys.Up };
        static readonly MethodInfo PreviaDoPai = typeof(Control).GetMethod("ProcessKeyPreview", BindingFlags.NonPublic | BindingFlags.Instance);

        /// <summary>Down on the last row goes on to a new row, where rows may be added.</summary>
        bool DaUltimaLinha()
        {
            if (!adicionaLinhas || ReadOnly || CurrentCell == null || CurrentCell.RowIndex != Rows.Count - 1) return false;
            AdicionaLinha(CurrentCell.ColumnIndex);
            return true;
        }

        void AdicionaLinha(int coluna)
        {
            CurrencyManager m = Gerente();
            if (m == null) return;
            if (IsCurrentCellInEditMode) EndEdit();
            m.AddNew();
            if (m.Position < 0 || m.Position >= Rows.Count) return;
            Focus();
            CurrentCell = Rows[m.Position].Cells[coluna];
        }

        int IndiceDe(int visual) { C1DataColumn c = Coluna(visual); return c == null ? -1 : Colunas.IndexOf(c); }
        C1DataColumn Coluna(int visual) { return visual < 0 || visual >= ColunasDaGrade.Count ? null : Procura(ColunasDaGrade[visual].DataPropertyName); }

        public bool AllowAddNew { get { return adicionaLinhas; } set { adicionaLinhas = value; Invalidate(); } }
        public bool AllowDelete { get { return AllowUserToDeleteRows; } set { AllowUserToDeleteRows = value; } }
        public bool AllowUpdate { get { return alteraLinhas; } set { alteraLinhas = value; } }
        public bool AllowSort { get; set; } = true;
        public bool AllowDrag { get; set; }
        public bool AllowRowSelect { get; set; }
        public CellTipEnum CellTips { get; set; }
        public bool EditDropDown { get; set; }
        public bool FilterBar { get; set; }
        public string GroupByCaption { get; set; }
        public bool MaintainRowCurrency { get; set; }
        public MarqueeEnum MarqueeStyle { get; set; }
        public PreviewInfo PreviewInfo { get; private set; }
        public PrintInfo PrintInfo { get; private set; }
        public bool SpringMode { get; set; }
        public TabActionEnum TabAction { get; set; }
        public string Caption { get; set; }

        /// <summary>Commits the cell being edited into the bound row.</summary>
        public void UpdateData()
        {
            if (IsCurrentCellInEditMode) EndEdit();
            CurrencyManager m = Gerente();
            if (m != null && m.Count > 0) m.EndCurrentEdit();
        }

        /// <summary>
        /// Leaving the grid commits the cell and the row being edited, as the screens' buttons expect; and the
        /// focus goes on to the control the screen made active, where Mono, ending a cell's edit as the focus
        /// leaves it, leaves the focus nowhere (the keys then reach no control).
        /// </summary>
        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            UpdateData();
            Form tela = FindForm();
            if (tela == null || !IsHandleCreated) return;
            BeginInvoke((Action)(() =>
            {
                Control ativo = tela.ActiveControl;
                if (ativo != null && ativo != this && (Form.ActiveForm == null || !Form.ActiveForm.ContainsFocus)) ativo.Focus();
            }));
        }

        public event ColEventHandler AfterColEdit;
        public event ColEventHandler AfterColUpdate;
        public event BeforeColEditEventHandler BeforeColEdit;
        public event BeforeColUpdateEventHandler BeforeColUpdate;
        public event EventHandler OnAddNew;
        public event ColEventHandler ButtonClick;
        public event FetchCellStyleEventHandler FetchCellStyle;

        protected override void Estiliza(DataGridViewCellFormattingEventArgs e, C1DataColumn c)
        {
            if (FetchCellStyle == null || !c.Exibicao.Style.Equals(c.Exibicao.Style)) return;
            var estilo = new Style();
            FetchCellStyle(this, new FetchCellStyleEventArgs(e.RowIndex, Colunas.IndexOf(c), estilo));
            if (!estilo.ForeColor.IsEmpty) e.CellStyle.ForeColor = estilo.ForeColor;
            if (estilo.Font != null) e.CellStyle.Font = estilo.Font;
        }
    }

    /// <summary>The list a column drops down: its rows give the value written into the grid's cell.</summary>
    public class C1TrueDBDropdown : GradeBase
    {
        public C1TrueDBDropdown()
        {
            ReadOnly = true;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            RowDivider = new GridLines();
            CaptionStyle = new Style(); EvenRowStyle = new Style(); FooterStyle = new Style(); HeadingStyle = new Style();
            HighLightRowStyle = new Style(); OddRowStyle = new Style(); RecordSelectorStyle = new Style(); Style = new Style();
        }

        public C1DisplayColumnCollection DisplayColumns { get { return Splits[0].DisplayColumns; } }
        public string DisplayMember { get; set; }
        public string ValueMember { get; set; }
        public bool ValueTranslate { get; set; }
        public bool AllowColMove { get; set; }
        public bool AllowColSelect { get; set; }
        public RowSizingEnum AllowRowSizing { get; set; }
        public int ColumnCaptionHeight { get; set; }
        public int ColumnFooterHeight { get; set; }
        public GridLines RowDivider { get; private set; }
        public Color RowSubDividerColor { get; set; }
        public bool ScrollTips { get; set; }
        public Style CaptionStyle { get; set; }
        public Style EvenRowStyle { get; set; }
        public Style FooterStyle { get; set; }
        public Style HeadingStyle { get; set; }
        public Style HighLightRowStyle { get; set; }
        public Style OddRowStyle { get; set; }
        public Style RecordSelectorStyle { get; set; }
        public Style Style { get; set; }
    }
}
