// Stand-in for the outside BSE.Windows.Forms panel library (XPanderPanelList, XPanderPanel, Panel), which no
// registry here serves. The controls derive from the Windows Forms Panel and carry only the members the
// project's designers set: a panel draws a caption bar (Text, Image) above its content, and an
// XPanderPanelList stacks its XPanderPanels as an accordion: the expanded one fills the list, the others
// show their caption only, and a click on a caption expands that panel. Colours and styles are kept as
// plain properties.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace BSE.Windows.Forms
{
    public enum PanelStyle { Default, Office2007 }
    public enum ColorScheme { Professional, Custom }
    public enum CaptionStyle { Normal, Flat }

    public class BasePanel : System.Windows.Forms.Panel
    {
        protected const int CaptionHeight = 25;

        public BasePanel()
        {
            Padding = new Padding(1, CaptionHeight, 1, 1);
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
        }

        public PanelStyle PanelStyle { get; set; }
        public ColorScheme ColorScheme { get; set; }
        public Color BorderColor { get; set; } = SystemColors.ControlDark;
        public Color InnerBorderColor { get; set; }
        public Font CaptionFont { get; set; } = SystemFonts.CaptionFont;
        public Color CaptionForeColor { get; set; } = SystemColors.ControlText;
        public Color CloseIconForeColor { get; set; }
        public Color ColorCaptionGradientBegin { get; set; } = SystemColors.ControlLight;
        public Color ColorCaptionGradientEnd { get; set; } = SystemColors.Control;
        public Color ColorCaptionGradientMiddle { get; set; }
        public Image Image { get; set; }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var bar = new Rectangle(0, 0, Width, CaptionHeight);
            if (bar.Width <= 0) return;
            using (var brush = new System.Drawing.Drawing2D.LinearGradientBrush(bar, ColorCaptionGradientBegin, ColorCaptionGradientEnd, 90f))
                e.Graphics.FillRectangle(brush, bar);
            int x = 4;
            if (Image != null) { e.Graphics.DrawImage(Image, x, (CaptionHeight - 16) / 2, 16, 16); x += 20; }
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, new Rectangle(x, 0, Width - x, CaptionHeight), CaptionForeColor,
                                  TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            using (var pen = new Pen(BorderColor)) e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1);
        }
    }

    public class Panel : BasePanel
    {
        public Color CollapsedCaptionForeColor { get; set; }
        public Color ColorContentPanelGradientBegin { get; set; }
        public Color ColorContentPanelGradientEnd { get; set; }
        public bool ShowCloseIcon { get; set; }
        public bool ShowExpandIcon { get; set; }
        public bool ShowTransparentBackground { get; set; }
        public bool ShowXPanderPanelProfessionalStyle { get; set; }
    }

    public class XPanderPanel : BasePanel
    {
        private bool _expand;

        public Color ColorFlatCaptionGradientBegin { get; set; }
        public Color ColorFlatCaptionGradientEnd { get; set; }

        public bool Expand
        {
            get { return _expand; }
            set
            {
                if (_expand == value) return;
                _expand = value;
                (Parent as XPanderPanelList)?.Arrange(this);
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Y < CaptionHeight) Expand = true;
        }
    }

    public class XPanderPanelList : System.Windows.Forms.Panel
    {
        public CaptionStyle CaptionStyle { get; set; }
        public ColorScheme ColorScheme { get; set; }
        public PanelStyle PanelStyle { get; set; }
        public Color GradientBackground { get; set; }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is XPanderPanel) Arrange(e.Control as XPanderPanel);
        }

        protected override void OnLayout(LayoutEventArgs e) { base.OnLayout(e); Arrange(null); }

        /// <summary>Keeps one panel expanded (the one just expanded, else the first that is) and lays the panels out.</summary>
        internal void Arrange(XPanderPanel changed)
        {
            var panels = Controls.OfType<XPanderPanel>().ToList();
            XPanderPanel open = changed != null && changed.Expand ? changed : panels.FirstOrDefault(p => p.Expand);
            int y = 0, captions = panels.Count * 25;
            foreach (XPanderPanel p in panels)
            {
                if (p != open && p.Expand) p.Expand = false;
                int h = p == open ? Math.Max(25, ClientSize.Height - captions + 25) : 25;
                p.SetBounds(0, y, ClientSize.Width, h);
                y += h;
            }
        }
    }
}
