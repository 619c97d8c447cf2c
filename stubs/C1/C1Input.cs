// Stand-in for ComponentOne's C1Input controls: WinForms TextBox and Button with the look
// properties kept as plain properties.
using System;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7 }
    [Flags] public enum FormatInfoInheritFlags { None = 0, FormatType = 1, CustomFormat = 2, NullText = 4, EmptyAsNull = 8, TrimStart = 16, TrimEnd = 32, CalendarType = 64, All = 127 }
    [Flags] public enum NumericInputKeyFlags { None = 0, F9 = 1, Minus = 2, Plus = 4, Decimal = 8, X = 16, Default = 31 }

    public class C1TextBox : TextBox, System.ComponentModel.ISupportInitialize
    {
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
        public FormatInfoInheritFlags DisplayFormat { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1Button : Button
    {
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
    }
}
