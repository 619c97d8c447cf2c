// Stand-in for ComponentOne's C1InputPanel: a FlowLayoutPanel whose items are WinForms controls
// (buttons, labels, a data navigator over the form's CurrencyManager).
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Layout;

namespace C1.Win.C1InputPanel
{
    /// <summary>
    /// Imitates the C1InputPanel as a wrapping FlowLayoutPanel: adding an item to Items puts its
    /// one WinForms control on the panel and sets a flow break unless Break is None, and a docked
    /// child switches the panel to a plain panel's layout. The data navigator finds its
    /// CurrencyManager for DataSource and DataMember through the form's BindingContext, or the
    /// panel's when there is no form, and binds again when either changes or the tool strip gets a
    /// new parent. It follows position, item and list changes to refresh its position box and count
    /// label, and while no manager can be had it waits through Relacao.QuandoHouverPai.
    /// </summary>
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7, Office2007 = 8 }
    public enum BreakType { None = 0, Row = 1, Column = 2, Group = 3 }
    [Flags]
    public enum InputNavigatorItems
    {
        None = 0, MoveFirst = 1, MovePrevious = 2, Position = 4, Count = 8, CountLabel = Count, MoveNext = 16, MoveLast = 32,
        AddNew = 64, Delete = 128, Apply = 256, Cancel = 512, MoveButtons = MoveFirst | MovePrevious | MoveNext | MoveLast,
        Full = MoveButtons | Position | Count | AddNew | Delete | Apply | Cancel
    }

    public class C1InputPanel : FlowLayoutPanel, ISupportInitialize
    {
        // A panel holding a docked control (a grid filling it) lays it out as a plain panel does:
        // Mono's flow layout leaves a docked child unmapped.
        static readonly LayoutEngine Encaixe = new Panel().LayoutEngine;

        public C1InputPanel()
        {
            Items = new InputComponentCollection(this);
            WrapContents = true;
        }
        public override LayoutEngine LayoutEngine
        {
            get
            {
                foreach (Control c in Controls) if (c.Dock != DockStyle.None) return Encaixe;
                return base.LayoutEngine;
            }
        }
        public InputComponentCollection Items { get; private set; }
        public VisualStyle VisualStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class InputComponentCollection : Collection<InputComponent>
    {
        readonly C1InputPanel painel;
        internal InputComponentCollection(C1InputPanel painel) { this.painel = painel; }
        protected override void InsertItem(int index, InputComponent item)
        {
            base.InsertItem(index, item);
            item.Painel = painel;
            painel.Controls.Add(item.Controle);
            if (item.Break != BreakType.None) painel.SetFlowBreak(item.Controle, true);
        }
    }

    /// <summary>An item of the panel, shown by one WinForms control.</summary>
    public abstract class InputComponent : Component
    {
        internal C1InputPanel Painel;
        internal abstract Control Controle { get; }
        BreakType quebra;
        public string Name { get { return Controle.Name; } set { Controle.Name = value; } }
        public BreakType Break
        {
            get { return quebra; }
            set { quebra = value; if (Painel != null) Painel.SetFlowBreak(Controle, value != BreakType.None); }
        }
        public int Width { get { return Controle.Width; } set { Controle.Width = value; } }
        public int Height { get { return Controle.Height; } set { Controle.Height = value; } }
        public Font Font { get { return Controle.Font; } set { Controle.Font = value; } }
        public Padding Padding { get { return Controle.Padding; } set { Controle.Padding = value; } }
        public bool Visible { get { return Controle.Visible; } set { Controle.Visible = value; } }
        public bool Enabled { get { return Controle.Enabled; } set { Controle.Enabled = value; } }
        public string ToolTipText { get; set; }
        public int ElementHeight { get; set; }
    }

    public class InputLabel : InputComponent
    {
        readonly Label rotulo = new Label { AutoSize = true };
        internal override Control Controle { get { return rotulo; } }
        public string Text { get { return rotulo.Text; } set { rotulo.Text = value; } }
    }

    public class InputGroupHeader : InputComponent
    {
        readonly Label titulo = new Label { AutoSize = true, Font = new Font(Control.DefaultFont, FontStyle.Bold) };
        internal override Control Controle { get { return titulo; } }
        public string Text { get { return titulo.Text; } set { titulo.Text = value; } }
    }

    public class InputButton : InputComponent
    {
        readonly CheckBox botao = new CheckBox { Appearance = Appearance.Button, AutoCheck = false, AutoSize = true };
        public InputButton() { botao.Click += (s, e) => { if (CheckOnClick) botao.Checked = !botao.Checked; OnClick(e); }; }
        internal override Control Controle { get { return botao; } }
        public string Text { get { return botao.Text; } set { botao.Text = value; } }
        public Image Image { get { return botao.Image; } set { botao.Image = value; } }
        public bool CheckOnClick { get; set; }
        public bool Pressed { get { return botao.Checked; } set { botao.Checked = value; } }
        public event EventHandler Click;
        protected virtual void OnClick(EventArgs e) { if (Click != null) Click(this, e); }
        /// <summary>Clicks the button as its user would: the focus comes to it first.</summary>
        public void PerformClick()
        {
            botao.Focus();
            if (CheckOnClick) botao.Checked = !botao.Checked;
            OnClick(EventArgs.Empty);
        }
    }

    /// <summary>
    /// Moves through the rows of its data source (the form's CurrencyManager for the source and
    /// member), adds, deletes, applies and cancels, with a position box and count label.
    /// </summary>
    public class InputDataNavigator : InputComponent
    {
        readonly ToolStrip barra = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Dock = DockStyle.None, AutoSize = true };
        readonly ToolStripButton primeiro = new ToolStripButton("|<"), anterior = new ToolStripButton("<"), proximo = new ToolStripButton(">"), ultimo = new ToolStripButton(">|");
        readonly ToolStripButton novo = new ToolStripButton("+"), apaga = new ToolStripButton("-"), aplica = new ToolStripButton("v"), cancela = new ToolStripButton("x");
        // Of a fixed width: Mono sizes a tool strip's text box by its box's preferred width, which is none.
        readonly ToolStripTextBox posicao = new ToolStripTextBox { AutoSize = false, Width = 40, TextBox = { MinimumSize = new Size(40, 0) } };
        readonly ToolStripLabel contagem = new ToolStripLabel();
        object fonte;
        string membro = "";
        InputNavigatorItems itens = InputNavigatorItems.Full;

        public InputDataNavigator()
        {
            barra.Items.AddRange(new ToolStripItem[] { primeiro, anterior, posicao, contagem, proximo, ultimo, novo, apaga, aplica, cancela });
            // A click on the bar takes no focus: the cell being typed in a grid is committed first.
            barra.ItemClicked += (s, e) => ConfirmaEdicao();
            primeiro.Click += (s, e) => Move(m => 0);
            anterior.Click += (s, e) => Move(m => m.Position - 1);
            proximo.Click += (s, e) => Move(m => m.Position + 1);
            ultimo.Click += (s, e) => Move(m => m.Count - 1);
            novo.Click += (s, e) => { var m = Gerente(); if (m != null) { m.AddNew(); Atualiza(); } };
            apaga.Click += (s, e) => { var m = Gerente(); if (m != null && m.Count > 0) { m.RemoveAt(m.Position); Atualiza(); } };
            aplica.Click += (s, e) => { var m = Gerente(); if (m != null) m.EndCurrentEdit(); };
            cancela.Click += (s, e) => { var m = Gerente(); if (m != null) m.CancelCurrentEdit(); };
            posicao.KeyDown += (s, e) => { int p; if (e.KeyCode == Keys.Enter && int.TryParse(posicao.Text, out p)) Move(m => p - 1); };
            barra.ParentChanged += (s, e) => Liga();
        }

        internal override Control Controle { get { return barra; } }
        public object DataSource { get { return fonte; } set { fonte = value; Liga(); } }
        public string DataMember { get { return membro; } set { membro = value ?? ""; Liga(); } }
        public void SetDataBinding(object dataSource, string dataMember) { fonte = dataSource; membro = dataMember ?? ""; Liga(); }
        public InputNavigatorItems NavigatorItems
        {
            get { return itens; }
            set
            {
                itens = value;
                primeiro.Visible = (value & InputNavigatorItems.MoveFirst) != 0; anterior.Visible = (value & InputNavigatorItems.MovePrevious) != 0;
                proximo.Visible = (value & InputNavigatorItems.MoveNext) != 0; ultimo.Visible = (value & InputNavigatorItems.MoveLast) != 0;
                posicao.Visible = (value & InputNavigatorItems.Position) != 0; contagem.Visible = (value & InputNavigatorItems.Count) != 0;
                novo.Visible = (value & InputNavigatorItems.AddNew) != 0; apaga.Visible = (value & InputNavigatorItems.Delete) != 0;
                aplica.Visible = (value & InputNavigatorItems.Apply) != 0; cancela.Visible = (value & InputNavigatorItems.Cancel) != 0;
            }
        }
        public string CountLabelFormat { get; set; } = "de {0}";
        public Image MoveFirstImage { get { return primeiro.Image; } set { primeiro.Image = value; } }
        public Image MovePreviousImage { get { return anterior.Image; } set { anterior.Image = value; } }
        public Image MoveNextImage { get { return proximo.Image; } set { proximo.Image = value; } }
        public Image MoveLastImage { get { return ultimo.Image; } set { ultimo.Image = value; } }
        public Image AddNewImage { get { return novo.Image; } set { novo.Image = value; } }
        public Image DeleteImage { get { return apaga.Image; } set { apaga.Image = value; } }
        public Image ApplyImage { get { return aplica.Image; } set { aplica.Image = value; } }
        public Image CancelImage { get { return cancela.Image; } set { cancela.Image = value; } }
        public string MoveFirstToolTip { get { return primeiro.ToolTipText; } set { primeiro.ToolTipText = value; } }
        public string MovePreviousToolTip { get { return anterior.ToolTipText; } set { anterior.ToolTipText = value; } }
        public string MoveNextToolTip { get { return proximo.ToolTipText; } set { proximo.ToolTipText = value; } }
        public string MoveLastToolTip { get { return ultimo.ToolTipText; } set { ultimo.ToolTipText = value; } }
        public string AddNewToolTip { get { return novo.ToolTipText; } set { novo.ToolTipText = value; } }
        public string DeleteToolTip { get { return apaga.ToolTipText; } set { apaga.ToolTipText = value; } }
        public string ApplyToolTip { get { return aplica.ToolTipText; } set { aplica.ToolTipText = value; } }
        public string CancelToolTip { get { return cancela.ToolTipText; } set { cancela.ToolTipText = value; } }

        public void MoveFirst() { primeiro.PerformClick(); }
        public void MovePrevious() { anterior.PerformClick(); }
        public void MoveNext() { proximo.PerformClick(); }
        public void MoveLast() { ultimo.PerformClick(); }

        CurrencyManager ligado;
        Action esperaPai;

        CurrencyManager Gerente()
        {
            Control dono = Painel == null ? null : Painel.FindForm();
            if (fonte == null) return null;
            BindingContext contexto = dono != null ? dono.BindingContext : (Painel != null ? Painel.BindingContext : null);
            if (contexto == null) return null;
            // Mono cannot bind a relation's rows while its parent list is empty.
            try { return contexto[fonte, membro] as CurrencyManager; }
            catch (IndexOutOfRangeException) { return null; }
        }

        void Liga()
        {
            if (esperaPai != null) { esperaPai(); esperaPai = null; }
            CurrencyManager m = Gerente();
            Control dono = Painel == null ? null : (Control)Painel.FindForm() ?? Painel;
            if (m == null && fonte != null)
                esperaPai = C1.Win.C1TrueDBGrid.Relacao.QuandoHouverPai(dono == null ? null : dono.BindingContext, fonte, membro, Liga);
            else if (m != null)
                C1.Win.C1TrueDBGrid.Relacao.SegueOPai(dono.BindingContext, fonte, membro);
            if (m == ligado) { Atualiza(); return; }
            if (ligado != null) { ligado.PositionChanged -= Mudou; ligado.ItemChanged -= Mudou; ligado.ListChanged -= Mudou; }
            ligado = m;
            if (m != null) { m.PositionChanged += Mudou; m.ItemChanged += Mudou; m.ListChanged += Mudou; }
            Atualiza();
        }

        void Mudou(object sender, EventArgs e) { Atualiza(); }

        void ConfirmaEdicao()
        {
            Form dono = Painel == null ? null : Painel.FindForm();
            for (Control c = dono == null ? null : dono.ActiveControl; c != null; c = c.Parent)
                if (c is DataGridView) { ((DataGridView)c).EndEdit(); return; }
        }

        void Move(Func<CurrencyManager, int> destino)
        {
            CurrencyManager m = Gerente();
            if (m == null || m.Count == 0) return;
            m.Position = Math.Max(0, Math.Min(m.Count - 1, destino(m)));
            Atualiza();
        }

        void Atualiza()
        {
            CurrencyManager m = Gerente();
            posicao.Text = m == null ? "" : (m.Position + 1).ToString();
            contagem.Text = string.Format(CountLabelFormat ?? "{0}", m == null ? 0 : m.Count);
        }
    }
}
