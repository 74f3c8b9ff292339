// Stand-in for the chart elements of the framework's Chart control (System.Windows.Forms.DataVisualization.Charting),
// because Mono's implementation is not implemented (it throws as soon as a title, series or chart area is added).
// Only the members this project uses: the named element collections, ChartArea, Legend, Title and the palette.
using System.Collections.ObjectModel;

namespace System.Windows.Forms.DataVisualization.Charting
{
    /// <summary>A chart element that has a name and redraws its chart when it changes.</summary>
    public abstract class ChartNamedElement
    {
        private string _name = string.Empty;

        internal Chart Owner { get; set; }

        public virtual string Name
        {
            get { return _name; }
            set { _name = value ?? string.Empty; Changed(); }
        }

        internal void Changed()
        {
            if (Owner != null) Owner.Redraw();
        }
    }

    /// <summary>The elements of one kind on a chart, found by position or by name.</summary>
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        private readonly Chart _chart;

        internal ChartNamedElementCollection(Chart chart)
        {
            _chart = chart;
        }

        public T this[string name]
        {
            get
            {
                int index = IndexOf(name);
                if (index < 0) throw new ArgumentException("No chart element named '" + name + "'.", "name");
                return this[index];
            }
        }

        public int IndexOf(string name)
        {
            for (int i = 0; i < Count; i++)
                if (string.Equals(this[i].Name, name, StringComparison.Ordinal)) return i;
            return -1;
        }

        internal T Find(string name)
        {
            int index = IndexOf(name);
            return index < 0 ? null : this[index];
        }

        protected override void InsertItem(int index, T item)
        {
            if (item == null) throw new ArgumentNullException("item");
            item.Owner = _chart;
            base.InsertItem(index, item);
            _chart.Redraw();
        }

        protected override void SetItem(int index, T item)
        {
            if (item == null) throw new ArgumentNullException("item");
            this[index].Owner = null;
            item.Owner = _chart;
            base.SetItem(index, item);
            _chart.Redraw();
        }

        protected override void RemoveItem(int index)
        {
            this[index].Owner = null;
            base.RemoveItem(index);
            _chart.Redraw();
        }

        protected override void ClearItems()
        {
            foreach (T item in this) item.Owner = null;
            base.ClearItems();
            _chart.Redraw();
        }
    }

    /// <summary>The rectangle the series that name it are drawn in.</summary>
    public class ChartArea : ChartNamedElement
    {
        private readonly ChartArea3DStyle _area3DStyle = new ChartArea3DStyle();

        public ChartArea3DStyle Area3DStyle
        {
            get { return _area3DStyle; }
        }
    }

    /// <summary>The 3D setting of a chart area; the stand-in keeps it but draws flat.</summary>
    public class ChartArea3DStyle
    {
        public bool Enable3D { get; set; }
    }

    /// <summary>The key of the series (or, for a pie, of its points) that name it.</summary>
    public class Legend : ChartNamedElement
    {
        private bool _enabled = true;

        public bool Enabled
        {
            get { return _enabled; }
            set { _enabled = value; Changed(); }
        }
    }

    /// <summary>A line of text above the chart areas.</summary>
    public class Title : ChartNamedElement
    {
        private string _text = string.Empty;

        public string Text
        {
            get { return _text; }
            set { _text = value ?? string.Empty; Changed(); }
        }
    }

    /// <summary>The colours given to series and pie slices; None uses the chart's PaletteCustomColors.</summary>
    public enum ChartColorPalette
    {
        None,
        BrightPastel
    }
}
