// Stand-in for ComponentOne's C1Command docking tabs: a WinForms TabControl and its pages.
using System.ComponentModel;
using System.Windows.Forms;

namespace C1.Win.C1Command
{
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7, Classic = 8 }
    public enum TabStyleEnum { Default = 0, Rounded = 1, Sloping = 2, Office2003 = 3, Office2007 = 4, WindowsXP = 5, Vista = 6, Office2010 = 7, VisualStudio2010 = 8 }

    public class C1DockingTab : TabControl, ISupportInitialize
    {
        /// <summary>
        /// Indent, SelectedTabBold, TabsSpacing, TabStyle and the visual styles are only stored and
        /// change nothing drawn, unlike C1DockingTab, which draws its tabs by them.
        /// </summary>
        public int Indent { get; set; }
        public bool MultiLine { get { return Multiline; } set { Multiline = value; } }
        public bool SelectedTabBold { get; set; }
        public int TabsSpacing { get; set; }
        public TabStyleEnum TabStyle { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBase { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1DockingTabPage : TabPage
    {
        public string CaptionText { get { return Text; } set { Text = value; } }
        public bool IsSelected
        {
            get { var tab = Parent as TabControl; return tab != null && tab.SelectedTab == this; }
            set { var tab = Parent as TabControl; if (value && tab != null) tab.SelectedTab = this; }
        }
    }
}
