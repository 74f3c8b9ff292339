// Stand-in for the outside DevComponents DotNetBar control library (namespace DevComponents.DotNetBar.Controls),
// which no registry here serves. Each control derives from the nearest Windows Forms control and carries only
// the members that the project's code calls or sets; look-and-feel settings are plain properties.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevComponents.Editors;
using DevComponents.Editors.DateTimeAdv;

namespace DevComponents.DotNetBar.Controls
{
    public class TextBoxX : TextBox
    {
        public ElementStyle Border { get; } = new ElementStyle();
    }

    public class ComboBoxEx : ComboBox
    {
        public eDotNetBarStyle Style { get; set; }
    }

    public class GroupPanel : GroupBox
    {
        public ElementStyle Style { get; } = new ElementStyle();
        public ElementStyle StyleMouseOver { get; } = new ElementStyle();
        public ElementStyle StyleMouseDown { get; } = new ElementStyle();
        public Color DisabledBackColor { get; set; }
        public Color CanvasColor { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
    }

    public class Slider : TrackBar
    {
        public eDotNetBarStyle Style { get; set; }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
    }

    public class DataGridViewX : DataGridView
    {
    }

    /// <summary>A column whose cells show their values; a button column, as the designer files cast it (no label look).</summary>
    public class DataGridViewLabelXColumn : DataGridViewButtonColumn
    {
    }

    /// <summary>Settings shared by the numeric and date input columns: their buttons and background.</summary>
    public class DataGridViewInputColumn : DataGridViewTextBoxColumn
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public InputButtonSettings ButtonClear { get; } = new InputButtonSettings();
        public InputButtonSettings ButtonCustom { get; } = new InputButtonSettings();
        public InputButtonSettings ButtonCustom2 { get; } = new InputButtonSettings();
        public InputButtonSettings ButtonDropDown { get; } = new InputButtonSettings();
        public InputButtonSettings ButtonFreeText { get; } = new InputButtonSettings();
        public eHorizontalAlignment InputHorizontalAlignment { get; set; }
    }

    /// <summary>A cell of a numeric input column: a typed value is kept within the column's MinValue..MaxValue.</summary>
    internal class NumericInputCell : DataGridViewTextBoxCell
    {
        public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle,
            TypeConverter formattedValueTypeConverter, TypeConverter valueTypeConverter)
        {
            var value = base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
            double min, max;
            if (OwningColumn is DataGridViewIntegerInputColumn i) { min = i.MinValue; max = i.MaxValue; }
            else if (OwningColumn is DataGridViewDoubleInputColumn d) { min = d.MinValue; max = d.MaxValue; }
            else return value;
            if (value == null || value is DBNull || !(value is IConvertible)) return value;
            var number = Convert.ToDouble(value);
            if (number >= min && number <= max) return value;
            return Convert.ChangeType(Math.Max(min, Math.Min(max, number)), value.GetType());
        }
    }

    public class DataGridViewIntegerInputColumn : DataGridViewInputColumn
    {
        public DataGridViewIntegerInputColumn() { CellTemplate = new NumericInputCell(); }

        public int MinValue { get; set; } = int.MinValue;
        public int MaxValue { get; set; } = int.MaxValue;
        public int Increment { get; set; } = 1;
    }

    public class DataGridViewDoubleInputColumn : DataGridViewInputColumn
    {
        public DataGridViewDoubleInputColumn() { CellTemplate = new NumericInputCell(); }

        public double MinValue { get; set; } = double.MinValue;
        public double MaxValue { get; set; } = double.MaxValue;
        public double Increment { get; set; } = 1;
    }

    public class DataGridViewDateTimeInputColumn : DataGridViewInputColumn
    {
        public MonthCalendarItem MonthCalendar { get; } = new MonthCalendarItem();
        public eDateTimePickerFormat Format { get; set; }
    }

    public class DataGridViewCheckBoxXColumn : DataGridViewCheckBoxColumn
    {
        public bool Checked { get; set; }
        public CheckState CheckState { get; set; }
        public object CheckValue { get; set; }
    }
}
