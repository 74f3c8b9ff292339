// Stand-in for the outside DevComponents editors (namespaces DevComponents.Editors and .DateTimeAdv), which no
// registry here serves: the settings that the grid's input columns carry, held as plain properties.
using System;
using System.Drawing;
using DevComponents.DotNetBar;

namespace DevComponents.Editors
{
    public class InputButtonSettings
    {
        public string Text { get; set; }
        public string Tooltip { get; set; }
        public Image Image { get; set; }
        public int DisplayPosition { get; set; }
    }

    public enum eHorizontalAlignment { Left }
    public enum eDateTimePickerFormat { Long }
}

namespace DevComponents.Editors.DateTimeAdv
{
    public class MonthCalendarItem
    {
        public string Text { get; set; }
        public string Tooltip { get; set; }
        public string Description { get; set; }
        public string Category { get; set; }
        public object Tag { get; set; }
        public object CommandParameter { get; set; }
        public DateTime DisplayMonth { get; set; }
        public string[] DayNames { get; set; }
        public Size CalendarDimensions { get; set; }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public ElementStyle CommandsBackgroundStyle { get; } = new ElementStyle();
        public ElementStyle NavigationBackgroundStyle { get; } = new ElementStyle();
    }
}
