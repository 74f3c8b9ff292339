// Stand-in for the outside DevComponents DotNetBar control library (namespace DevComponents.DotNetBar),
// which no registry here serves. Each type derives from the nearest Windows Forms type and carries only
// the members that the project's code calls or sets; look-and-feel settings are plain properties.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    // ---- forms ----
    public class Office2007Form : Form
    {
    }

    public class Office2007RibbonForm : Office2007Form
    {
    }

    public class OfficeForm : Office2007Form
    {
    }

    // ---- items: menu items, so that bars and menus show them and their Click event fires ----
    public class BaseItem : ToolStripMenuItem
    {
        /// <summary>The item's sub-items (the drop-down items of the menu item).</summary>
        public ToolStripItemCollection SubItems => DropDownItems;

        /// <summary>The state that was set, whether or not the item is on screen.</summary>
        public new virtual bool Visible { get => Available; set => Available = value; }

        public bool GlobalItem { get; set; }
        public string Tooltip { get => ToolTipText; set => ToolTipText = value; }
    }

    public class ButtonItem : BaseItem
    {
    }

    public class LabelItem : BaseItem
    {
        public StringAlignment TextAlignment { get; set; }
        public bool Stretch { get; set; }
    }

    public class ItemContainer : BaseItem
    {
    }

    public class ProgressBarItem : BaseItem
    {
        /// <summary>
        /// Only held: the item shows as a plain menu item with no bar, whereas a DotNetBar
        /// ProgressBarItem draws its progress from this value.
        /// </summary>
        public int Value { get; set; }
    }

    public class Office2007StartButton : ButtonItem
    {
        public bool Expanded { get; set; }
    }

    public class RibbonTabItem : BaseItem
    {
    }

    public class RibbonTabItemGroup : Component
    {
    }

    /// <summary>A tab of a SuperTabControl: its text and visibility go to the tab page it is attached to.</summary>
    public class SuperTabItem : BaseItem
    {
        private Control _attachedControl;
        private TabControl _hiddenFrom;

        public Control AttachedControl
        {
            get => _attachedControl;
            set
            {
                _attachedControl = value;
                if (value != null) value.Text = Text;
            }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (_attachedControl != null) _attachedControl.Text = Text;
        }

        /// <summary>Hiding the tab takes its page out of the tab control; showing it puts the page back.</summary>
        public override bool Visible
        {
            get => base.Visible;
            set
            {
                base.Visible = value;
                if (!(_attachedControl is TabPage page)) return;
                if (!value && page.Parent is TabControl tabs)
                {
                    _hiddenFrom = tabs;
                    tabs.TabPages.Remove(page);
                }
                else if (value && _hiddenFrom != null)
                {
                    // Back in its place among the tabs that are shown.
                    int index = _hiddenFrom.TabPages.Count;
                    if (_hiddenFrom is SuperTabControl owner && owner.Tabs.Contains(this))
                        index = owner.Tabs.TakeWhile(t => t != this)
                            .Count(t => t is SuperTabItem s && s._attachedControl is TabPage p && owner.TabPages.Contains(p));
                    _hiddenFrom.TabPages.Insert(index, page);
                    _hiddenFrom = null;
                }
            }
        }
    }

    // ---- controls ----
    public class ButtonX : Button
    {
        public eDotNetBarStyle Style { get; set; }
        public eButtonColor ColorTable { get; set; }
    }

    public class LabelX : Label
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
    }

    public class Bar : ToolStrip, ISupportInitialize
    {
        public eDotNetBarStyle Style { get; set; }
        public bool IsMaximized { get; set; }
        public bool AntiAlias { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RibbonBar : ToolStrip
    {
    }

    public class RibbonPanel : Panel
    {
    }

    public class RibbonControl : Control
    {
        /// <summary>
        /// Only held: setting it neither collapses nor expands anything here, unlike DotNetBar,
        /// where it folds the ribbon down to its tab strip.
        /// </summary>
        public bool Expanded { get; set; }
    }

    /// <summary>A page of a SuperTabControl.</summary>
    public class SuperTabControlPanel : TabPage
    {
        public SuperTabItem TabItem { get; set; }
    }

    /// <summary>The close and menu boxes of a SuperTabControl's tab strip.</summary>
    public class SuperTabControlBox : BaseItem
    {
        /// <summary>
        /// Plain items that sit on no strip, so showing or hiding them changes nothing on screen,
        /// unlike DotNetBar, where they are the menu and close buttons of the tab strip.
        /// </summary>
        public BaseItem MenuBox { get; } = new BaseItem();
        public BaseItem CloseBox { get; } = new BaseItem();
    }

    /// <summary>The tabs of a SuperTabControl; adding them puts their pages in the same order.</summary>
    public class SuperTabItemCollection : List<BaseItem>
    {
        private readonly TabControl _owner;

        internal SuperTabItemCollection(TabControl owner) { _owner = owner; }

        public new void AddRange(IEnumerable<BaseItem> items)
        {
            base.AddRange(items);
            int index = 0;
            foreach (var item in this)
            {
                if (item is SuperTabItem tab && tab.AttachedControl is TabPage page && _owner.TabPages.Contains(page))
                {
                    if (_owner.TabPages.IndexOf(page) != index)
                    {
                        _owner.TabPages.Remove(page);
                        _owner.TabPages.Insert(index, page);
                    }
                    index++;
                }
            }
        }
    }

    public class SuperTabControl : TabControl, ISupportInitialize
    {
        public SuperTabControl() { Tabs = new SuperTabItemCollection(this); }

        public SuperTabControlBox ControlBox { get; } = new SuperTabControlBox();
        public SuperTabItemCollection Tabs { get; }
        /// <summary>
        /// Only held: tabs cannot be dragged into a new order here, whereas DotNetBar lets the user
        /// drag them when this is true.
        /// </summary>
        public bool ReorderTabsEnabled { get; set; }
        public Font TabFont { get; set; }
        public Font SelectedTabFont { get; set; }
        public int SelectedTabIndex { get => SelectedIndex; set => SelectedIndex = value; }

        public event EventHandler<SuperTabStripSelectedTabChangedEventArgs> SelectedTabChanged;

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            SelectedTabChanged?.Invoke(this, new SuperTabStripSelectedTabChangedEventArgs());
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>
    /// Carries no data in this stub, unlike DotNetBar, whose arguments give the tab selected before
    /// and after the change.
    /// </summary>
    public class SuperTabStripSelectedTabChangedEventArgs : EventArgs
    {
    }

    public class TabStrip : TabControl
    {
    }

    public class StyleManager : Component
    {
        public StyleManager() { }
        public StyleManager(IContainer container) { container?.Add(this); }

        public eStyle ManagerStyle { get; set; }
        public Metro.ColorTables.MetroColorGeneratorParameters MetroColorParameters { get; set; }
    }

    /// <summary>Look of an element: colours, font, borders. Held for the code to set and read back.</summary>
    public class ElementStyle
    {
        public ElementStyle() { }

        public ElementStyle(Color textColor, Color backColor)
        {
            TextColor = textColor;
            BackColor = backColor;
        }

        public string Name { get; set; }
        public string Class { get; set; }
        public Font Font { get; set; }
        public Color TextColor { get; set; }
        public Color BackColor { get; set; }
        public eCornerType CornerType { get; set; }
        public int CornerDiameter { get; set; }
        public eStyleTextAlignment TextAlignment { get; set; }
        public eStyleTextAlignment TextLineAlignment { get; set; }
        public eColorSchemePart TextColorSchemePart { get; set; }
        public eColorSchemePart BackColorSchemePart { get; set; }
        public eColorSchemePart BackColor2SchemePart { get; set; }
        public eColorSchemePart BorderColorSchemePart { get; set; }
        public int BackColorGradientAngle { get; set; }
        public eStyleBorderType BorderTop { get; set; }
        public eStyleBorderType BorderBottom { get; set; }
        public eStyleBorderType BorderLeft { get; set; }
        public eStyleBorderType BorderRight { get; set; }
        public int BorderTopWidth { get; set; }
        public int BorderBottomWidth { get; set; }
        public int BorderLeftWidth { get; set; }
        public int BorderRightWidth { get; set; }
    }

    /// <summary>Hands on to the Windows Forms message box.</summary>
    public static class MessageBoxEx
    {
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) =>
            MessageBox.Show(text, caption, buttons, icon);
    }

    // ---- enums ----
    public enum eStyle
    {
        Office2007Blue, Office2007Silver, Office2007Black, Office2007VistaGlass, Office2010Silver, Office2010Blue,
        Windows7Blue, Office2010Black
    }
    public enum eDotNetBarStyle { Office2007, Office2010, Windows7, StyleManagerControlled, OfficeMobile2014 }
    public enum eCornerType { Square, Rounded }
    public enum eStyleBorderType { Solid }
    public enum eStyleTextAlignment { Near, Center }
    public enum eColorSchemePart { PanelText, PanelBorder, PanelBackground, PanelBackground2, BarText, BarDockedBorder, BarBackground, BarBackground2 }
    public enum eButtonColor { Magenta, Office2010WithBackground, BlueWithBackground, OrangeWithBackground, Office2007WithBackground }
}

namespace DevComponents.DotNetBar.Metro.ColorTables
{
    public class MetroColorGeneratorParameters
    {
        public MetroColorGeneratorParameters(Color canvasColor, Color baseColor)
        {
            CanvasColor = canvasColor;
            BaseColor = baseColor;
        }

        internal Color CanvasColor { get; }
        internal Color BaseColor { get; }
    }
}
