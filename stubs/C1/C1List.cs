// Stand-in for ComponentOne's C1List combo: a WinForms ComboBox bound to its data source, the
// look properties kept as plain properties.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1List
{
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7 }
    public enum LineStyleEnum { None = 0, Single = 1, Double = 2, Raised = 3, Inset = 4 }
    public enum ComboStyleEnum { DropdownCombo = 0, SimpleCombo = 1, DropdownList = 2 }
    public enum FlatModeEnum { Standard = 0, Flat = 1, Popup = 2, System = 3 }
    public delegate void CloseEventHandler(object sender, System.EventArgs e);

    public class RowDivider
    {
        public Color Color { get; set; }
        public LineStyleEnum Style { get; set; }
    }

    /// <summary>The drop-down part C1Combo stands on: look properties and the Close event.</summary>
    public class ComboBoxContainer : ComboBox
    {
        public int ContentHeight { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public ComboStyleEnum ComboStyle
        {
            get { return DropDownStyle == ComboBoxStyle.DropDownList ? ComboStyleEnum.DropdownList : DropDownStyle == ComboBoxStyle.Simple ? ComboStyleEnum.SimpleCombo : ComboStyleEnum.DropdownCombo; }
            set { DropDownStyle = value == ComboStyleEnum.DropdownList ? ComboBoxStyle.DropDownList : value == ComboStyleEnum.SimpleCombo ? ComboBoxStyle.Simple : ComboBoxStyle.DropDown; }
        }
        /// <summary>The list closed after the user picked or left it.</summary>
        public event CloseEventHandler Close;
        protected override void OnDropDownClosed(EventArgs e) { base.OnDropDownClosed(e); Close?.Invoke(this, e); }
    }

    public class C1Combo : ComboBoxContainer, ISupportInitialize
    {
        public C1Combo() { Images = new List<Image>(); RowDivider = new RowDivider(); }
        public char AddItemSeparator { get; set; }
        public bool AutoCompletion { get; set; }
        public bool AutoDropDown { get; set; }
        public bool AutoSelect { get; set; }
        public string Caption { get; set; }
        public int CaptionHeight { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public int ColumnCaptionHeight { get; set; }
        public int ColumnFooterHeight { get; set; }
        public Color DeadAreaBackColor { get; set; }
        public Color EditorBackColor { get { return BackColor; } set { BackColor = value; } }
        public Font EditorFont { get { return Font; } set { Font = value; } }
        public Color EditorForeColor { get { return ForeColor; } set { ForeColor = value; } }
        public int EditorHeight { get; set; }
        public List<Image> Images { get; private set; }
        public long MatchEntryTimeout { get; set; }
        public new short MaxDropDownItems { get { return (short)base.MaxDropDownItems; } set { base.MaxDropDownItems = value; } }
        public Cursor MouseCursor { get { return Cursor; } set { Cursor = value; } }
        public string PropBag { get; set; }
        public RowDivider RowDivider { get; private set; }
        public Color RowSubDividerColor { get; set; }
        public new FlatModeEnum FlatStyle { get; set; }
        /// <summary>The selected row changed.</summary>
        public event CancelEventHandler SelChange;
        /// <summary>No row selected stays so: Mono's list would move its rows' position, and the selection, back to the first row.</summary>
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            if (SelectedIndex >= 0 || DataSource == null) base.OnSelectedIndexChanged(e);
            SelChange?.Invoke(this, new CancelEventArgs());
        }
        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>The value of the selected row; a value given as text or as a number selects the row whose value reads the same, none when no row has it.</summary>
        public new object SelectedValue
        {
            get { return base.SelectedValue; }
            set
            {
                if (DataSource == null || string.IsNullOrEmpty(ValueMember)) { base.SelectedValue = value; return; }
                for (int i = 0; i < Items.Count; i++)
                    if (value != null && Convert.ToString(FilterItemOnProperty(Items[i], ValueMember)) == Convert.ToString(value)) { SelectedIndex = i; return; }
                SelectedIndex = -1;
                Text = "";
            }
        }
    }
}
