// Stand-in for ComponentOne's C1SuperTooltip: a WinForms ToolTip that shows the text without its
// HTML-like markup.
using System.ComponentModel;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace C1.Win.C1SuperTooltip
{
    public class C1SuperTooltip : Component
    {
        readonly ToolTip dica;

        public C1SuperTooltip() : this(null) { }
        public C1SuperTooltip(IContainer container)
        {
            dica = container == null ? new ToolTip() : new ToolTip(container);
            if (container != null) container.Add(this);
        }

        public Color BackColor { get { return dica.BackColor; } set { dica.BackColor = value; } }
        /// <summary>
        /// Font is stored but never applied here, whereas ComponentOne's tooltip draws its text in
        /// this font.
        /// </summary>
        public Font Font { get; set; }
        public bool IsBalloon { get { return dica.IsBalloon; } set { dica.IsBalloon = value; } }

        public void SetToolTip(Control control, string texto)
        {
            dica.SetToolTip(control, texto == null ? null : Regex.Replace(texto, "<[^>]*>", ""));
        }

        public string GetToolTip(Control control)
        {
            return dica.GetToolTip(control);
        }
    }
}
