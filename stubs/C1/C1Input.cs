// Stand-in for ComponentOne's C1Input controls: WinForms TextBox and Button with the look
// properties kept as plain properties.
using System;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
    /// <summary>
    /// Imitates C1Input controls with plain WinForms ones that store their look and format settings
    /// without using them; Value converts the text to DataType, and gives DBNull for empty text
    /// unless DataType is string and EmptyAsNull is off.
    /// </summary>
    public enum VisualStyle { Custom = 0, System = 1, Office2007Blue = 2, Office2007Silver = 3, Office2007Black = 4, Office2010Blue = 5, Office2010Silver = 6, Office2010Black = 7 }
    [Flags] public enum FormatInfoInheritFlags { None = 0, FormatType = 1, CustomFormat = 2, NullText = 4, EmptyAsNull = 8, TrimStart = 16, TrimEnd = 32, CalendarType = 64, All = 127 }
    [Flags] public enum NumericInputKeyFlags { None = 0, F9 = 1, Minus = 2, Plus = 4, Decimal = 8, X = 16, Default = 31, All = 255 }

    public class FormatInfo
    {
        public string CustomFormat { get; set; }
        public FormatInfoInheritFlags Inherit { get; set; }
    }

    public class C1TextBox : TextBox, System.ComponentModel.ISupportInitialize
    {
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
        public FormatInfo DisplayFormat { get; private set; } = new FormatInfo();
        public FormatInfo EditFormat { get; private set; } = new FormatInfo();
        public Type DataType { get; set; } = typeof(string);
        public bool DateTimeInput { get; set; }
        public bool EmptyAsNull { get; set; }
        public string NullText { get; set; }
        public NumericInputKeyFlags NumericInputKeys { get; set; }

        /// <summary>The text as DataType; empty text is DBNull when EmptyAsNull.</summary>
        public object Value
        {
            get { return Text.Length == 0 && (EmptyAsNull || DataType != typeof(string)) ? (object)DBNull.Value : Convert.ChangeType(Text, DataType); }
            set { Text = Convert.ToString(value); }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1PictureBox : PictureBox, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1Button : Button
    {
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
    }
}
