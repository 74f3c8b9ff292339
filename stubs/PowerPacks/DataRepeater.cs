// Stand-in for Microsoft Visual Basic Power Packs' DataRepeater (namespace Microsoft.VisualBasic.PowerPacks),
// which is not to be had. It does the work its callers need: one DataRepeaterItem per record of its data
// source (DataSource/DataMember, or else the source the ItemTemplate's controls are bound to), each a copy of
// the ItemTemplate whose controls, in the template's order, show that record through the same bindings.
// Items are laid side by side (Horizontal) or one under the other (Vertical) with scrolling; the current
// item follows the data source's position both ways (a click on an item moves it), is drawn in
// SelectionColor and raises CurrentItemIndexChanged.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public enum DataRepeaterLayoutStyles { Vertical = 0, Horizontal = 1 }

    public class DataRepeaterItem : Panel
    {
        public int ItemIndex { get; internal set; } = -1;
    }

    public class DataRepeater : ContainerControl
    {
        private object _dataSource;
        private string _dataMember = "";
        private CurrencyManager _cm;
        private int _current = -1;
        private DataRepeaterItem[] _items = new DataRepeaterItem[0];

        /// <summary>Mono's Binding constructor drops formattingEnabled (the Designer always passes true), so a
        /// copy bound to a null image throws instead of showing none; the property keeps it.</summary>
        private static readonly bool CtorDropsFormatting = !new Binding("Tag", new object(), "", true).FormattingEnabled;

        public DataRepeater()
        {
            AutoScroll = true;
            ItemTemplate = new DataRepeaterItem { Size = new Size(200, 100) };
        }

        public event EventHandler CurrentItemIndexChanged;

        public DataRepeaterItem ItemTemplate { get; }
        public DataRepeaterLayoutStyles LayoutStyle { get; set; }
        public Color SelectionColor { get; set; } = SystemColors.Highlight;
        public bool AllowUserToAddItems { get; set; } = true;
        public bool AllowUserToDeleteItems { get; set; } = true;
        public int ItemCount => Items.Length;

        public object DataSource
        {
            get { return _dataSource; }
            set { _dataSource = value; Bind(); }
        }

        public string DataMember
        {
            get { return _dataMember; }
            set { _dataMember = value ?? ""; Bind(); }
        }

        public DataRepeaterItem CurrentItem => Items.Length > _current && _current >= 0 ? _items[_current] : null;

        /// <summary>The items, made from the data source on first use when no binding context change has come yet
        /// (a form's Load reads them before that).</summary>
        private DataRepeaterItem[] Items
        {
            get
            {
                if (_cm == null) Bind();
                return _items;
            }
        }

        public int CurrentItemIndex
        {
            get { return Items.Length > _current ? _current : -1; }
            set
            {
                if (value < 0 || value >= Items.Length) return;
                if (_cm != null && _cm.Position != value) _cm.Position = value; else SetCurrent(value);
            }
        }

        protected override void OnBindingContextChanged(EventArgs e)
        {
            base.OnBindingContextChanged(e);
            Bind();
        }

        /// <summary>Finds the currency manager of the data source and follows its list and position.</summary>
        private void Bind()
        {
            object source = _dataSource;
            string member = _dataMember;
            if (source == null)
            {
                Binding b = ItemTemplate.Controls.Cast<Control>().SelectMany(c => c.DataBindings.Cast<Binding>()).FirstOrDefault(x => x.DataSource != null);
                if (b == null) return;
                source = b.DataSource;
                member = b.BindingMemberInfo.BindingPath;
            }
            CurrencyManager cm = source is ICurrencyManagerProvider p && member.Length == 0
                ? p.CurrencyManager
                : BindingContext?[source, member] as CurrencyManager;
            if (cm == _cm) return;
            if (_cm != null)
            {
                _cm.ListChanged -= OnListChanged;
                _cm.PositionChanged -= OnPositionChanged;
            }
            _cm = cm;
            if (_cm == null) return;
            _cm.ListChanged += OnListChanged;
            _cm.PositionChanged += OnPositionChanged;
            Rebuild();
        }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType != ListChangedType.ItemChanged) Rebuild();
        }

        private void OnPositionChanged(object sender, EventArgs e) => SetCurrent(_cm.Position);

        /// <summary>Makes one item per record: a copy of each template control bound to that record.</summary>
        private void Rebuild()
        {
            SuspendLayout();
            foreach (DataRepeaterItem old in _items) { Controls.Remove(old); old.Dispose(); }
            int count = _cm == null ? 0 : _cm.Count;
            _items = new DataRepeaterItem[count];
            Size size = ItemTemplate.Size;
            for (int i = 0; i < count; i++)
            {
                object record = _cm.List[i];
                var item = new DataRepeaterItem
                {
                    ItemIndex = i, Size = size, BackColor = ItemTemplate.BackColor, Cursor = ItemTemplate.Cursor,
                    BorderStyle = BorderStyle.FixedSingle,
                    Location = LayoutStyle == DataRepeaterLayoutStyles.Horizontal
                        ? new Point(i * size.Width + AutoScrollPosition.X, AutoScrollPosition.Y)
                        : new Point(AutoScrollPosition.X, i * size.Height + AutoScrollPosition.Y)
                };
                foreach (Control t in ItemTemplate.Controls)
                {
                    Control c = Copy(t);
                    foreach (Binding b in t.DataBindings)
                    {
                        Show(c, b.PropertyName, TypeDescriptor.GetProperties(record)[b.BindingMemberInfo.BindingField]?.GetValue(record));
                        var copy = new Binding(b.PropertyName, record, b.BindingMemberInfo.BindingField, b.FormattingEnabled, b.DataSourceUpdateMode, b.NullValue, b.FormatString);
                        if (CtorDropsFormatting) copy.FormattingEnabled = true;
                        c.DataBindings.Add(copy);
                    }
                    c.Click += (s, e) => CurrentItemIndex = item.ItemIndex;
                    item.Controls.Add(c);
                }
                item.Click += (s, e) => CurrentItemIndex = item.ItemIndex;
                _items[i] = item;
                Controls.Add(item);
            }
            ResumeLayout();
            _current = -1;
            SetCurrent(_cm == null ? -1 : _cm.Position);
        }

        private static Control Copy(Control t)
        {
            var c = (Control)Activator.CreateInstance(t.GetType());
            c.Name = t.Name;
            c.Bounds = t.Bounds;
            c.Font = t.Font;
            c.ForeColor = t.ForeColor;
            c.BackColor = t.BackColor;
            c.Visible = t.Visible;
            c.Enabled = t.Enabled;
            c.Cursor = t.Cursor;
            c.Text = t.Text;
            if (t is Label l) { ((Label)c).AutoSize = l.AutoSize; ((Label)c).TextAlign = l.TextAlign; }
            if (t is PictureBox pb) { ((PictureBox)c).SizeMode = pb.SizeMode; ((PictureBox)c).Image = pb.Image; }
            if (t is TextBox tb) { ((TextBox)c).ReadOnly = tb.ReadOnly; ((TextBox)c).TextAlign = tb.TextAlign; }
            return c;
        }

        /// <summary>Puts a record's value in a copy's property at once (the binding keeps it current afterwards).</summary>
        private static void Show(Control c, string property, object value)
        {
            PropertyDescriptor p = TypeDescriptor.GetProperties(c)[property];
            if (p == null) return;
            if (value == null || value == DBNull.Value) value = p.PropertyType == typeof(string) ? "" : null;
            else if (p.PropertyType == typeof(Image) && value is byte[] bytes) value = Image.FromStream(new System.IO.MemoryStream(bytes));
            else if (p.PropertyType == typeof(string)) value = Convert.ToString(value);
            if (value == null ? !p.PropertyType.IsValueType : p.PropertyType.IsInstanceOfType(value)) p.SetValue(c, value);
        }

        private void SetCurrent(int index)
        {
            if (index >= _items.Length) index = _items.Length - 1;
            if (index == _current) return;
            if (CurrentItem != null) CurrentItem.BackColor = ItemTemplate.BackColor;
            _current = index;
            if (CurrentItem == null) return;
            CurrentItem.BackColor = SelectionColor;
            ScrollControlIntoView(CurrentItem);
            CurrentItemIndexChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
