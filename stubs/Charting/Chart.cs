// Stand-in for the framework's Chart control (System.Windows.Forms.DataVisualization.Charting.Chart), because
// Mono's implementation is not implemented (it throws as soon as a title, series or chart area is added).
// Only the members this project uses. It draws plainly with System.Drawing: the titles on top, the enabled
// legends on the right, and in each chart area its column series (bars per point, value axis with grid lines,
// axis labels under the bars) or its pie series (one slice per point, labelled when no legend lists them).
// The 3D style is kept but drawn flat.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public class Chart : Control, ISupportInitialize
    {
        // Own choice of colours for series (column charts) and points (pie charts) when no custom palette applies.
        private static readonly Color[] DefaultColors =
        {
            Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple,
            Color.Goldenrod, Color.Teal, Color.SlateGray, Color.IndianRed, Color.OliveDrab
        };

        private const int Gap = 6;

        private readonly ChartNamedElementCollection<ChartArea> _chartAreas;
        private readonly ChartNamedElementCollection<Legend> _legends;
        private readonly ChartNamedElementCollection<Series> _series;
        private readonly ChartNamedElementCollection<Title> _titles;
        private ChartColorPalette _palette = ChartColorPalette.BrightPastel;
        private Color[] _paletteCustomColors = new Color[0];
        private bool _initializing;

        public Chart()
        {
            _chartAreas = new ChartNamedElementCollection<ChartArea>(this);
            _legends = new ChartNamedElementCollection<Legend>(this);
            _series = new ChartNamedElementCollection<Series>(this);
            _titles = new ChartNamedElementCollection<Title>(this);
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer |
                     ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            BackColor = Color.White;
        }

        public ChartNamedElementCollection<ChartArea> ChartAreas
        {
            get { return _chartAreas; }
        }

        public ChartNamedElementCollection<Legend> Legends
        {
            get { return _legends; }
        }

        public ChartNamedElementCollection<Series> Series
        {
            get { return _series; }
        }

        public ChartNamedElementCollection<Title> Titles
        {
            get { return _titles; }
        }

        public ChartColorPalette Palette
        {
            get { return _palette; }
            set { _palette = value; Redraw(); }
        }

        /// <summary>The colours used, in order, when Palette is None.</summary>
        public Color[] PaletteCustomColors
        {
            get { return _paletteCustomColors; }
            set { _paletteCustomColors = value ?? new Color[0]; Redraw(); }
        }

        public void BeginInit()
        {
            _initializing = true;
        }

        public void EndInit()
        {
            _initializing = false;
            Invalidate();
        }

        internal void Redraw()
        {
            if (!_initializing) Invalidate();
        }

        private Color ColorAt(int index)
        {
            // In this stub every palette other than None gives the same fixed DefaultColors. The
            // real Chart takes its colours from whichever named palette is chosen, BrightPastel
            // included.
            Color[] colors = _palette == ChartColorPalette.None && _paletteCustomColors.Length > 0 ? _paletteCustomColors : DefaultColors;
            return colors[index % colors.Length];
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            Rectangle bounds = Rectangle.Inflate(ClientRectangle, -Gap, -Gap);
            if (bounds.Width <= 0 || bounds.Height <= 0) return;

            bounds = DrawTitles(g, bounds);
            bounds = DrawLegends(g, bounds);
            if (_chartAreas.Count == 0 || bounds.Width <= 0 || bounds.Height <= 0) return;

            int areaHeight = bounds.Height / _chartAreas.Count;
            for (int i = 0; i < _chartAreas.Count; i++)
            {
                var areaBounds = new Rectangle(bounds.Left, bounds.Top + i * areaHeight, bounds.Width, areaHeight);
                DrawArea(g, _chartAreas[i], areaBounds);
            }
        }

        private Rectangle DrawTitles(Graphics g, Rectangle bounds)
        {
            using (var font = new Font(Font.FontFamily, Font.Size + 3, FontStyle.Bold))
            using (var brush = new SolidBrush(ForeColor))
            using (var format = new StringFormat { Alignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter })
            {
                foreach (Title title in _titles)
                {
                    if (title.Text.Length == 0) continue;
                    int height = (int)Math.Ceiling(g.MeasureString(title.Text, font, bounds.Width).Height);
                    g.DrawString(title.Text, font, brush, new RectangleF(bounds.Left, bounds.Top, bounds.Width, height), format);
                    bounds = new Rectangle(bounds.Left, bounds.Top + height + Gap, bounds.Width, bounds.Height - height - Gap);
                }
            }
            return bounds;
        }

        /// <summary>The series a legend lists: those that name it, and those that name no legend when it is the first.</summary>
        private bool ListsSeries(Legend legend, Series series)
        {
            return series.Legend.Length == 0 ? _legends.IndexOf(legend) == 0 : series.Legend == legend.Name;
        }

        private Rectangle DrawLegends(Graphics g, Rectangle bounds)
        {
            foreach (Legend legend in _legends)
            {
                if (!legend.Enabled) continue;
                var entries = new List<KeyValuePair<string, Color>>();
                for (int s = 0; s < _series.Count; s++)
                {
                    Series series = _series[s];
                    if (!ListsSeries(legend, series)) continue;
                    if (series.ChartType == SeriesChartType.Pie)
                        for (int p = 0; p < series.Points.Count; p++)
                            entries.Add(new KeyValuePair<string, Color>(series.Points[p].LabelText, ColorAt(p)));
                    else
                        entries.Add(new KeyValuePair<string, Color>(series.Name, ColorAt(s)));
                }
                if (entries.Count == 0) continue;

                int lineHeight = Font.Height + 2;
                int swatch = Font.Height - 4;
                float textWidth = 0;
                foreach (var entry in entries) textWidth = Math.Max(textWidth, g.MeasureString(entry.Key, Font).Width);
                int width = Math.Min(swatch + 4 + (int)Math.Ceiling(textWidth) + 2 * Gap, bounds.Width / 2);
                int height = entries.Count * lineHeight + Gap;
                var box = new Rectangle(bounds.Right - width, bounds.Top + Math.Max(0, (bounds.Height - height) / 2), width, Math.Min(height, bounds.Height));

                using (var text = new SolidBrush(ForeColor))
                using (var format = new StringFormat { Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
                {
                    int y = box.Top + Gap / 2;
                    foreach (var entry in entries)
                    {
                        if (y + lineHeight > box.Bottom + 1) break;
                        using (var fill = new SolidBrush(entry.Value)) g.FillRectangle(fill, box.Left + Gap, y + 2, swatch, swatch);
                        g.DrawString(entry.Key, Font, text, new RectangleF(box.Left + Gap + swatch + 4, y, box.Width - 2 * Gap - swatch - 4, lineHeight), format);
                        y += lineHeight;
                    }
                }
                bounds = new Rectangle(bounds.Left, bounds.Top, bounds.Width - width - Gap, bounds.Height);
            }
            return bounds;
        }

        private void DrawArea(Graphics g, ChartArea area, Rectangle bounds)
        {
            bool first = _chartAreas.IndexOf(area) == 0;
            var columns = new List<int>();
            Series pie = null;
            for (int s = 0; s < _series.Count; s++)
            {
                Series series = _series[s];
                bool inArea = series.ChartArea.Length == 0 ? first : series.ChartArea == area.Name;
                if (!inArea) continue;
                // Every chart type other than Pie is drawn as columns here. The real Chart draws
                // line, area, bar and other types in their own forms.
                if (series.ChartType == SeriesChartType.Pie)
                {
                    if (pie == null) pie = series;
                }
                else
                {
                    columns.Add(s);
                }
            }

            if (pie != null)
                DrawPie(g, pie, bounds);
            else if (columns.Count > 0)
                DrawColumns(g, columns, bounds);
        }

        private void DrawPie(Graphics g, Series series, Rectangle bounds)
        {
            double total = 0;
            foreach (DataPoint point in series.Points) total += Math.Abs(point.Y);
            int size = Math.Min(bounds.Width, bounds.Height);
            if (size <= 0) return;
            var circle = new Rectangle(bounds.Left + (bounds.Width - size) / 2, bounds.Top + (bounds.Height - size) / 2, size, size);
            if (total <= 0)
            {
                using (var pen = new Pen(Color.LightGray)) g.DrawEllipse(pen, circle);
                return;
            }

            bool listed = false;
            foreach (Legend legend in _legends)
                if (legend.Enabled && ListsSeries(legend, series)) listed = true;

            float start = -90;
            using (var border = new Pen(BackColor, 1.5f))
            using (var text = new SolidBrush(ForeColor))
            using (var format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
            {
                for (int p = 0; p < series.Points.Count; p++)
                {
                    DataPoint point = series.Points[p];
                    float sweep = (float)(Math.Abs(point.Y) / total * 360);
                    if (sweep <= 0) continue;
                    using (var fill = new SolidBrush(ColorAt(p))) g.FillPie(fill, circle, start, sweep);
                    if (sweep < 360) g.DrawPie(border, circle, start, sweep);
                    if (!listed)
                    {
                        double middle = (start + sweep / 2) * Math.PI / 180;
                        double radius = sweep >= 360 ? 0 : size * 0.3;
                        var centre = new PointF((float)(circle.Left + size / 2.0 + radius * Math.Cos(middle)),
                                                (float)(circle.Top + size / 2.0 + radius * Math.Sin(middle)));
                        g.DrawString(point.LabelText, Font, text, centre, format);
                    }
                    start += sweep;
                }
            }
        }

        private void DrawColumns(Graphics g, List<int> columns, Rectangle bounds)
        {
            int categories = 0;
            double min = 0, max = 0;
            foreach (int s in columns)
            {
                categories = Math.Max(categories, _series[s].Points.Count);
                foreach (DataPoint point in _series[s].Points)
                {
                    min = Math.Min(min, point.Y);
                    max = Math.Max(max, point.Y);
                }
            }
            if (max == min) max = min + 1;

            double step = NiceStep((max - min) / 5);
            min = Math.Floor(min / step) * step;
            max = Math.Ceiling(max / step) * step;

            var labels = new List<string>();
            float labelWidth = 0;
            for (double v = min; v <= max + step / 2; v += step)
            {
                string label = v.ToString("#,##0.##", CultureInfo.CurrentCulture);
                labels.Add(label);
                labelWidth = Math.Max(labelWidth, g.MeasureString(label, Font).Width);
            }

            int left = bounds.Left + (int)Math.Ceiling(labelWidth) + 4;
            int bottom = bounds.Bottom - Font.Height - 4;
            var plot = new Rectangle(left, bounds.Top + Font.Height / 2, bounds.Right - left, bottom - bounds.Top - Font.Height / 2);
            if (plot.Width <= 0 || plot.Height <= 0) return;
            Func<double, float> toY = v => (float)(plot.Bottom - (v - min) / (max - min) * plot.Height);

            using (var grid = new Pen(Color.Gainsboro))
            using (var axis = new Pen(ForeColor))
            using (var text = new SolidBrush(ForeColor))
            using (var right = new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center })
            using (var centre = new StringFormat { Alignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
            {
                for (int i = 0; i < labels.Count; i++)
                {
                    float y = toY(min + i * step);
                    g.DrawLine(grid, plot.Left, y, plot.Right, y);
                    g.DrawString(labels[i], Font, text, left - 2, y, right);
                }

                if (categories > 0)
                {
                    float slot = (float)plot.Width / categories;
                    float barWidth = slot * 0.8f / columns.Count;
                    float zero = toY(0);
                    for (int p = 0; p < categories; p++)
                    {
                        string label = null;
                        for (int c = 0; c < columns.Count; c++)
                        {
                            Series series = _series[columns[c]];
                            if (p >= series.Points.Count) continue;
                            DataPoint point = series.Points[p];
                            if (label == null) label = point.LabelText;
                            float x = plot.Left + p * slot + slot * 0.1f + c * barWidth;
                            float y = toY(point.Y);
                            using (var fill = new SolidBrush(ColorAt(columns[c])))
                                g.FillRectangle(fill, x, Math.Min(y, zero), Math.Max(barWidth, 1), Math.Abs(zero - y));
                        }
                        if (label != null)
                            g.DrawString(label, Font, text, new RectangleF(plot.Left + p * slot, plot.Bottom + 2, slot, Font.Height + 2), centre);
                    }
                }

                g.DrawLine(axis, plot.Left, plot.Top, plot.Left, plot.Bottom);
                g.DrawLine(axis, plot.Left, toY(Math.Max(min, 0)), plot.Right, toY(Math.Max(min, 0)));
            }
        }

        /// <summary>The round step (1, 2, 2.5 or 5 times a power of ten) at or above the given one.</summary>
        private static double NiceStep(double rough)
        {
            double power = Math.Pow(10, Math.Floor(Math.Log10(rough)));
            foreach (double factor in new[] { 1, 2, 2.5, 5, 10 })
                if (factor * power >= rough) return factor * power;
            return 10 * power;
        }
    }
}
